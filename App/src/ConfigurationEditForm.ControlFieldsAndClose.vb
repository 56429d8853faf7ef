' Saves the editor's view choices to an XML settings file and, on close, hands the edited record
' back to the calling lookup. When the form closes, its bounds are saved, `_itemLookUp` (if set)
' is refreshed and may receive `_recordId`, and the registry slot is cleared. `SaveViewSettings`
' then writes the values of four lookups into existing elements of the settings file.
Partial Public NotInheritable Class ConfigurationEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _titleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _documentTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _refreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents _shipmentTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _shipmentLabel As DevExpress.XtraEditors.LabelControl

    Private Sub SaveViewSettings()
        Try
            ' The settings file path comes from `DataAccess.SettingsKey` under "#"; an empty value
            ' skips the save entirely.
            Dim xmlsetting As String = CStr(DataAccess.SettingsKey.GetValue("#", String.Empty)) : If xmlsetting.Length > 0 Then
                Dim xe As XElement = XDocument.Load(xmlsetting).Root
                ' Each element must already exist; a missing one throws, and the empty Catch drops
                ' the whole save before `Save` runs.
                xe.Element("setting_columns_view").Value = AppHelper.GetLookUpValueOrNull(VsonLic, False)
                xe.Element("group_by_field_name").Value = AppHelper.GetLookUpValueOrNull(SvLicKeyBuy, False)
                xe.Element("columns_show_filter").Value = AppHelper.GetLookUpValueOrNull(Lyil, False)
                xe.Element("field_summary").Value = AppHelper.GetLookUpValueOrNull(SvLicExt, False)
                xe.Save(xmlsetting)
            End If
        Catch
        End Try
    End Sub

    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' All statements after the first `Then` belong to that single-line If, so `_recordId`
            ' is assigned only when the lookup exists, `_closeOnSelect` is set and the id is above
            ' zero.
            If Not _itemLookUp Is Nothing Then GridHelper.RefreshSearchLookUpValue(_itemLookUp) : If _closeOnSelect Then If _recordId > 0 Then _itemLookUp.EditValue = _recordId
            ' The ConfigurationEditForm slot is cleared on every close, but view settings are written only while the DataEntryForm4 slot
            ' is empty. SaveViewSettings handles its own errors, so they never reach the alert
            ' below.
            ServiceRegistry.SetConfigurationEditForm(Nothing) : If ServiceRegistry.GetDataEntryForm4() Is Nothing Then SaveViewSettings()
        Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000) : End Try
    End Sub
End Class
