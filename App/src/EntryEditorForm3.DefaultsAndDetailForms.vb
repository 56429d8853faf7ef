' Sets up the editor's lookup controls with their start-up defaults, and opens owned detail forms
' for single lookups. LoadSettings2 builds each lookup's data source text into the control's Tag,
' then hands that same Tag to a GridHelper bind call. When _allowEdit2 is set, three stored filter
' settings narrow the item, customer/account and region/supplier lists. The detail handlers pass
' the lookup's current value, or -1 when it is empty, to a new owned form together with the lookup
' itself. ApplyStatusStyle reacts to the mode lookup, and two EditValueChanged handlers query the
' database to fill a dependent lookup from the one just changed.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditorForm3
    Inherits XtraForm


    ''' <summary> İlk Açılış Default Değerleri</summary>
    Private Sub LoadSettings2()
        ' All bindings run inside one Try, so an exception at any step skips every later step. The
        ' user then sees the timed alert, and the editors bound so far keep their bindings.
        Try

            ' The check box starts from a stored setting. When the setting is missing, the default
            ' False leaves it unchecked.
            Me.ActiveCheckEdit.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143417278), False))
            ' Both variables are assigned only inside the filtered branches below, and the
            ' unfiltered branches never read them.
            Dim customerFilter As String
            Dim regionFilter As String
            ' The filtered source is used only when the stored setting is non-empty and
            ' _allowEdit2 is True. Otherwise the else branch builds the same trailing fragments
            ' after a different prefix, with no filter in between.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416517), String.Empty).ToString.Length > 0 And Me._allowEdit2 Then
                ' A semicolon-separated stored list becomes comma-separated before it is spliced
                ' into the source text; for example, a stored value A;B;C becomes A,B,C.
                Dim itemFilter As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416517), String.Empty).ToString.Replace(";"c, ","c)
                ' The Tag holds the complete source text for this lookup, and the bind call below
                ' reads it back with CStr. So the Tag must be assigned before binding, or the bind
                ' would use whatever text the Tag held before.
                Me.ItemLookup().Tag = CallerVerifier.GetString2(-1143407624) & itemFilter & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            Else
                Me.ItemLookup().Tag = CallerVerifier.GetString2(-1143416570) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            End If
            ' Binds the search lookup and its grid view from the database using the Tag text. The
            ' item, customer, account, region and supplier lookups all pass the same two column
            ' arguments and the same trailing True, True.
            GridHelper.BindSearchLookUpFromDatabase(Me.ItemLookup(), Me.ItemLookup().Properties.View, CStr(Me.ItemLookup().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
            ' One customer filter setting drives two lookups: the customer and account lookups get
            ' identical Tag text in both branches, so they always list the same rows.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428137), String.Empty).ToString.Length > 0 And Me._allowEdit2 Then
                customerFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428137), String.Empty).ToString.Replace(";"c, ","c)
                Me.CustomerLookUp.Tag = CallerVerifier.GetString2(-1143407624) & customerFilter & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Me.AccountLookup().Tag = CallerVerifier.GetString2(-1143407624) & customerFilter & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            Else
                Me.CustomerLookUp.Tag = CallerVerifier.GetString2(-1143416570) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Me.AccountLookup().Tag = CallerVerifier.GetString2(-1143416570) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            End If
            GridHelper.BindSearchLookUpFromDatabase(Me.CustomerLookUp, Me.CustomerLookUp.Properties.View, CStr(Me.CustomerLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
            GridHelper.BindSearchLookUpFromDatabase(Me.AccountLookup(), Me.AccountLookup().Properties.View, CStr(Me.AccountLookup().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
            ' In the same way, the single region setting filters both the region search lookup and
            ' the supplier lookup.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408099), String.Empty).ToString.Length > 0 And Me._allowEdit2 Then
                regionFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408099), String.Empty).ToString.Replace(";"c, ","c)
                Me.RegionSearchLookup().Tag = CallerVerifier.GetString2(-1143407624) & regionFilter & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Me.SupplierLookup().Tag = CallerVerifier.GetString2(-1143407624) & regionFilter & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            Else
                Me.RegionSearchLookup().Tag = CallerVerifier.GetString2(-1143416570) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Me.SupplierLookup().Tag = CallerVerifier.GetString2(-1143416570) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            End If
            GridHelper.BindSearchLookUpFromDatabase(Me.RegionSearchLookup(), Me.RegionSearchLookup().Properties.View, CStr(Me.RegionSearchLookup().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
            GridHelper.BindSearchLookUpFromDatabase(Me.SupplierLookup(), Me.SupplierLookup().Properties.View, CStr(Me.SupplierLookup().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
            ' The status and category lookups share the same source text and bind arguments, so
            ' they list the same rows. Each still keeps its own copy of the text in its own Tag.
            Me.StatusLookUp.Tag = CallerVerifier.GetString2(-1144284462) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284583), String.Empty, False) & CallerVerifier.GetString2(-1144284625)
            ' The file-based binds in this method all pass False and a byte value of 12 as their
            ' last two arguments.
            GridHelper.BindLookUpFromFile(Me.StatusLookUp, CStr(Me.StatusLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144284666), String.Empty, False, CByte(12))
            Me.CategoryLookUp.Tag = CallerVerifier.GetString2(-1144284462) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284583), String.Empty, False) & CallerVerifier.GetString2(-1144284625)
            GridHelper.BindLookUpFromFile(Me.CategoryLookUp, CStr(Me.CategoryLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144284666), String.Empty, False, CByte(12))
            Me.TypeLookUp.Tag = CallerVerifier.GetString2(-1143376831) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144738307), String.Empty, False) & CallerVerifier.GetString2(-1143376442)
            GridHelper.BindLookUpFromFile(Me.TypeLookUp, CStr(Me.TypeLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144887255), String.Empty, False, CByte(12))
            ' Channel, region and the default lookup pass a non-empty fifth argument to the bind
            ' call. Status, category, type, unit and owner pass String.Empty there.
            Me.ChannelLookUp.Tag = CallerVerifier.GetString2(-1143376457) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144285098), CallerVerifier.GetString2(-1144900812), False) & CallerVerifier.GetString2(-1144285145)
            GridHelper.BindLookUpFromFile(Me.ChannelLookUp, CStr(Me.ChannelLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144285168), CallerVerifier.GetString2(-1143376261), False, CByte(12))
            Me.RegionLookup.Tag = CallerVerifier.GetString2(-1144284746) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284923), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144284908)
            GridHelper.BindLookUpFromFile(Me.RegionLookup, CStr(Me.RegionLookup.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144284467), CallerVerifier.GetString2(-1144118350), False, CByte(12))
            ' This is the only Tag that embeds DataAccess.AppDataFolderName. It sits between two
            ' fixed fragments, ahead of the formatted label text.
            Me.LookUpEdit07.Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit07, CStr(Me.LookUpEdit07.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, CByte(12))
            ' Unit and the numbered editors 06, 04 and 02 receive identical Tag text and bind
            ' arguments. A change to one source must be repeated for all four to keep them alike.
            Me.UnitLookUp.Tag = CallerVerifier.GetString2(-1143376344) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592265), String.Empty, False) & CallerVerifier.GetString2(-1143375941)
            GridHelper.BindLookUpFromFile(Me.UnitLookUp, CStr(Me.UnitLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144863730), String.Empty, False, CByte(12))
            Me.LookUpEdit06.Tag = CallerVerifier.GetString2(-1143376344) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592265), String.Empty, False) & CallerVerifier.GetString2(-1143375941)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit06, CStr(Me.LookUpEdit06.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144863730), String.Empty, False, CByte(12))
            Me.LookUpEdit04.Tag = CallerVerifier.GetString2(-1143376344) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592265), String.Empty, False) & CallerVerifier.GetString2(-1143375941)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit04, CStr(Me.LookUpEdit04.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144863730), String.Empty, False, CByte(12))
            Me.LookUpEdit02.Tag = CallerVerifier.GetString2(-1143376344) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592265), String.Empty, False) & CallerVerifier.GetString2(-1143375941)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit02, CStr(Me.LookUpEdit02.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144863730), String.Empty, False, CByte(12))
            ' Owner and the numbered editors 05, 03 and 08 also share one source. Their value
            ' column argument is the same one the database-bound lookups above use.
            Me.OwnerLookUp.Tag = CallerVerifier.GetString2(-1143375980) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592358), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.OwnerLookUp, CStr(Me.OwnerLookUp.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144223305), String.Empty, False, CByte(12))
            Me.LookUpEdit05.Tag = CallerVerifier.GetString2(-1143375980) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592358), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit05, CStr(Me.LookUpEdit05.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144223305), String.Empty, False, CByte(12))
            Me.LookUpEdit03.Tag = CallerVerifier.GetString2(-1143375980) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592358), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit03, CStr(Me.LookUpEdit03.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144223305), String.Empty, False, CByte(12))
            Me.LookUpEdit08.Tag = CallerVerifier.GetString2(-1143375980) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144592358), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.LookUpEdit08, CStr(Me.LookUpEdit08.Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144223305), String.Empty, False, CByte(12))
            ' The product, supplier and warehouse searches share one database source. Their value
            ' column argument differs from the one used by the item, customer and region searches.
            Me.ProductSearch.Tag = CallerVerifier.GetString2(-1143425628) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1143425391), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(Me.ProductSearch, Me.ProductSearch.Properties.View, CStr(Me.ProductSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            Me.SupplierSearch.Tag = CallerVerifier.GetString2(-1143425628) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1143425391), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(Me.SupplierSearch, Me.SupplierSearch.Properties.View, CStr(Me.SupplierSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            Me.WarehouseSearch.Tag = CallerVerifier.GetString2(-1143425628) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1143425391), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(Me.WarehouseSearch, Me.WarehouseSearch.Properties.View, CStr(Me.WarehouseSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            Me.DefaultLookUp.Tag = CallerVerifier.GetString2(-1144254832) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(Me.DefaultLookUp, CStr(Me.DefaultLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, CByte(12))
            ' The stored default is applied only when one exists, and only after the bind call has
            ' filled the editor. With no default, the editor keeps whatever the bind left
            ' selected.
            If InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.HasValue Then GridHelper.SetLookUpEditValue(Me.DefaultLookUp, CStr(InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.Value), False)

        Catch ex As Exception
            ' The alert joins a fixed prefix with the exception message and passes 10000 as its
            ' second argument.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenPrimaryDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' A new detail form is created only when FormLauncher.ActivateOwnedForm returns False
            ' for this key. Any exception in the handler is discarded, so a failure leaves the
            ' screen as it was.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144822349)) = False Then
                Dim recordId As String
                ' An empty selection is sent as the id -1, since CStr(-1) gives the text -1. Any
                ' other value is converted with CStr.
                If (Me.StatusLookUp.EditValue Is DBNull.Value) Then
                    recordId = CStr(-1)
                Else
                    recordId = CStr(Me.StatusLookUp.EditValue)
                End If

                ' The lookup itself is passed to the form along with three True flags and a
                ' trailing Nothing. AddOwnedForm makes this editor the owner, so the detail form
                ' is minimized and closed along with it. Show then displays it without blocking.
                Dim detailForm As New RecordGridForm62(CallerVerifier.GetString2(-1144124964), "", recordId, True, True, True, Me.StatusLookUp, Nothing)
                AddOwnedForm(detailForm)
                detailForm.Show()
            End If
        Catch

        End Try
    End Sub

    Private Sub OpenSecondaryDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Follows the same flow as OpenPrimaryDetail, but for the category lookup. It passes
            ' the same launcher key, so both handlers test the launcher with one key.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144822349)) = False Then
                Dim recordId As String
                ' As in the primary handler, a DBNull category becomes the id -1.
                If (Me.CategoryLookUp.EditValue Is DBNull.Value) Then
                    recordId = CStr(-1)
                Else
                    recordId = CStr(Me.CategoryLookUp.EditValue)
                End If

                Dim detailForm As New RecordGridForm62(CallerVerifier.GetString2(-1144124964), "", recordId, True, True, True, Me.CategoryLookUp, Nothing)
                AddOwnedForm(detailForm)
                detailForm.Show()
            End If
        Catch

        End Try
    End Sub

    Private Sub OpenTertiaryDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Uses its own launcher key and opens a ParameterListForm for the type lookup. Unlike
            ' the grid forms, its constructor takes no trailing Nothing argument.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144821763)) = False Then
                Dim recordId As String
                If (Me.TypeLookUp.EditValue Is DBNull.Value) Then
                    recordId = CStr(-1)
                Else
                    recordId = CStr(Me.TypeLookUp.EditValue)
                End If

                Dim parameterForm As New ParameterListForm(CallerVerifier.GetString2(-1144124964), "", recordId, True, True, True, Me.TypeLookUp)
                AddOwnedForm(parameterForm)
                parameterForm.Show()
            End If
        Catch

        End Try
    End Sub

    Private Sub ApplyStatusStyle(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' The mode value chooses the label text, the label colour and two stored defaults: 1
            ' gives blue, 2 red and 3 green. Each mode reads its own pair of settings for
            ' LookUpEdit07 and the archived check box. Any other value changes none of them.
            If Me.ModeLookUp.EditValue = 1 Then
                Me.NameLabel.Text = CallerVerifier.GetString2(-1143409797)
                Me.NameLabel.ForeColor = Color.Blue
                ' A missing setting yields String.Empty, which is passed on as the lookup value. A
                ' missing archive setting leaves the box unchecked.
                GridHelper.SetLookUpEditValue(Me.LookUpEdit07, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431130), String.Empty)), False)
                Me.ArchivedCheckEdit.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431164), False))
            ElseIf Me.ModeLookUp.EditValue = 2 Then
                Me.NameLabel.Text = CallerVerifier.GetString2(-1144168647)
                Me.NameLabel.ForeColor = Color.Red
                GridHelper.SetLookUpEditValue(Me.LookUpEdit07, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430658), String.Empty)), False)
                Me.ArchivedCheckEdit.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430692), False))
            ElseIf Me.ModeLookUp.EditValue = 3 Then
                Me.NameLabel.Text = CallerVerifier.GetString2(-1143420260)
                Me.NameLabel.ForeColor = Color.Green
                GridHelper.SetLookUpEditValue(Me.LookUpEdit07, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430730), String.Empty)), False)
                Me.ArchivedCheckEdit.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430762), False))
            End If

        Catch ex As Exception

        Finally
            ' This runs in Finally, so the selected record is reloaded after every call. That
            ' includes calls where the mode is not 1 to 3 and calls where a step above throws.
            Me.LoadSelectedRecord()

        End Try

    End Sub

    Private Sub RefreshLinkedEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeLookUp.EditValueChanged
        Try
            ' Nothing is queried while _isDeleted is set.
            If Me._isDeleted Then Exit Sub

            ' Only a value that passes ValidateLookUpEdit is used in the query below.
            If GridHelper.ValidateLookUpEdit(Me.TypeLookUp, String.Empty, False, False) = False Then Exit Sub
            ' The selected type value is spliced between two fixed fragments and run on
            ' DataAccess.Connection. The single string result decides the category selection.
            Dim linkedValue As String = DataAccess.QueryStringOnConnection(CStr(CallerVerifier.GetString2(-1143376127) & Me.TypeLookUp.EditValue & CallerVerifier.GetString2(-1144101247)), DataAccess.Connection)
            ' An empty result leaves the category unchanged. The channel handler below differs
            ' here: it clears its region instead.
            If linkedValue.Length > 0 Then Me.CategoryLookUp.EditValue = linkedValue
        Catch

        End Try
    End Sub

    Private Sub RefreshLinkedEditorOrClear(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChannelLookUp.EditValueChanged
        Try
            If Me._isDeleted Then Exit Sub

            ' The same guards apply as in the type handler: a deleted record or an invalid channel
            ' value stops the handler before any query runs.
            If GridHelper.ValidateLookUpEdit(Me.ChannelLookUp, String.Empty, False, False) = False Then Exit Sub
            Dim linkedValue As String = DataAccess.QueryStringOnConnection(CStr(CallerVerifier.GetString2(-1143375653) & Me.ChannelLookUp.EditValue & CallerVerifier.GetString2(-1144101247)), DataAccess.Connection)
            ' Example: when the query returns an empty string, RegionLookup is set to DBNull and
            ' cleared. This keeps the region from the previous channel from carrying over to the
            ' new one.
            If linkedValue.Length > 0 Then
                Me.RegionLookup.EditValue = linkedValue
            Else
                Me.RegionLookup.EditValue = DBNull.Value
            End If
        Catch

        End Try
    End Sub

    Private Sub OpenQuaternaryDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Opens a RecordListForm for the channel lookup under its own launcher key. The same
            ' rule sends -1 for an empty selection.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144892014)) = False Then
                Dim recordId As String
                If (Me.ChannelLookUp.EditValue Is DBNull.Value) Then
                    recordId = CStr(-1)
                Else
                    recordId = CStr(Me.ChannelLookUp.EditValue)
                End If

                ' As with the other detail forms, the channel lookup itself is handed to the new
                ' form, and AddOwnedForm ties the form to this editor before it is shown.
                Dim listForm As New RecordListForm(CallerVerifier.GetString2(-1144124964), "", recordId, True, True, True, Me.ChannelLookUp)
                AddOwnedForm(listForm)
                listForm.Show()
            End If
        Catch

        End Try

    End Sub


End Class
