' Keeps the main form's linked controls in step and opens its helper windows. Changing the record
' lookup rebuilds the item lookup's source from text extracted out of the selected record, but
' only once isLoaded is True and a stored setting reads 1. Editor and workspace handlers first ask
' FormLauncher to activate an existing owned form by key and stop if it reports success; otherwise
' they build a new form, add it as owned, and show it. Other handlers enable controls or relabel a
' checkbox from edit values.
Partial Public Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' While False, UpdateSelectionTag returns at once and leaves the item lookup untouched.
    ''' </summary>
    Private isLoaded As Boolean
    Private Sub UpdateSelectionTag(sender As Object, e As EventArgs) Handles RecordLookUp.EditValueChanged
        Try
            If Not isLoaded Then Exit Sub
            ' The lookup falls back to False, which does not equal 1, so a missing setting skips
            ' the rebuild.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144897598), False) = 1 Then
                If GridHelper.ValidateLookUpEdit(RecordLookUp, String.Empty, False, False) Then
                    Dim filter As String
                    Dim columnValue As String = CStr(RecordLookUp.GetColumnValue(CallerVerifier.GetString2(-1144246835)))
                    filter = String.Empty
                    ' An empty column value leaves the item lookup as it was; a value with no
                    ' delimited part still rebuilds it, with an empty filter.
                    If columnValue.Length > 0 Then
                        Dim extracted As String = DataImporter.ExtractBetween(columnValue, CallerVerifier.GetString2(-1144897623), CallerVerifier.GetString2(-1143575545))
                        If extracted.Length > 0 Then
                            ' Filter starts empty, so it becomes only the extracted text between
                            ' its two wrapping strings.
                            filter = filter & CallerVerifier.GetString2(-1143575534) + extracted + CallerVerifier.GetString2(-1144100262)
                        End If
                        ' The tag stores the full query text, and the next line binds from that
                        ' same tag, so both always agree.
                        ItemLookUp.Tag = CallerVerifier.GetString2(-1143352783) + filter + CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144244396), False) & String.Empty
                        GridHelper.BindLookUpFromFile(ItemLookUp, CStr(ItemLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1143352454), False, 12)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure in the rebuild is reported in an alert with a 10000 timeout value
            ' instead of being raised.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144884490) + ex.Message.ToString(), 10000)
        End Try
    End Sub
    Private Sub OpenWorkspace(sender As Object, e As EventArgs)
        Try
            ' Returns early when the launcher says an owned form with this key was activated.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then Exit Sub
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143575060)
            ' The shared ControlTypeName is set first and passed in as the grid window's first
            ' argument; the window is sized 1024 by 728.
            Dim workspace As GridForm8 = New GridForm8(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143574535), 1024, 728, CallerVerifier.GetString2(-1143363235), String.Empty, True, True, True, True, True, True, True, True, True, True)
            ' Adding it as owned lets a later ActivateOwnedForm call find it.
            Me.AddOwnedForm(workspace)
            workspace.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ShowPrimaryWindow(sender As Object, e As EventArgs)
        AppHost.AppHost.PrimaryWindow().Show(Me)
    End Sub
    Private Sub ShowSecondaryWindow(sender As Object, e As EventArgs)
        AppHost.AppHost.SecondaryWindow().Show(Me)
    End Sub
    Private Sub CopyCaptionText(sender As Object, e As EventArgs)
        ' Opens the folder containing the file whose path is typed in TextEdit01, despite the
        ' handler's name.
        AppHelper.OpenDirectoryOfFile(TextEdit01.Text)
    End Sub
    Private Sub ToggleEnabledOnValue(sender As Object, e As EventArgs) Handles ModeEdit.EditValueChanged
        Try
            ' A mode value of 4 is the only one that enables dateLookup; an exception while
            ' comparing is swallowed and leaves the control as it was.
            If ModeEdit.EditValue = 4 Then
                dateLookup.Enabled = True
            Else
                dateLookup.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UpdateCheckBoxText(sender As Object, e As EventArgs) Handles autoCheck.CheckedChanged
        ' IIf evaluates both caption strings before choosing one.
        autoCheck.Text = IIf(autoCheck.Checked, CallerVerifier.GetString2(-1144023861), CallerVerifier.GetString2(-1144024232))
    End Sub
    Private Sub OpenLinkedForm(sender As Object, e As EventArgs)
        FormLauncher.OpenSelectedItemForm(StateLookUp)
    End Sub
    Private Sub OpenSecondaryLinkedForm(sender As Object, e As EventArgs)
        FormLauncher.OpenSelectedItemForm(CountryLookUp)
    End Sub
    Private Sub OpenRecordEditor(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144877838)) Then Exit Sub
            ' An empty or non-numeric selection becomes -1 and is passed on as the text "-1".
            Dim recordId As Integer = DataAccess2.ToIntOrDefault(RecordLookUp.EditValue, -1)
            Dim editor As LookupSelectionForm = New LookupSelectionForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(recordId), True, True, True, RecordLookUp)
            Me.AddOwnedForm(editor)
            editor.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OpenItemEditor(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880448)) Then Exit Sub
            Dim itemId As Integer = DataAccess2.ToIntOrDefault(ItemLookUp.EditValue, -1)
            ' Same pattern as OpenRecordEditor, but with ItemLookUp and a LookUpGridForm; the
            ' lookup control itself is handed to the editor.
            Dim editor As LookUpGridForm = New LookUpGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(itemId), True, True, True, ItemLookUp)
            Me.AddOwnedForm(editor)
            editor.Show()
        Catch ex As Exception
        End Try
    End Sub
End Class
