' Prepares the bulk-delete form on Load and builds its output commands. On Load, ParseInput
' removes two fragments from _filterValue, splits the rest on commas into _itemList and shows the
' raw input and the item count. It then gives each lookup editor a Tag string and binds the editor
' through GridHelper.BindLookUpFromFile using that Tag. Each Build...Output handler joins a shared
' prefix, a provider-dependent fragment, a lookup's text or value and _filterValue into
' _commandText and passes it to ExecuteCommand, and three of them first set _statusValue. The
' remaining handlers open owned grid forms or lookup child forms tied to one editor.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BulkDeleteForm
    Inherits XtraForm

    ''' <summary>
    ''' Set by BuildFilteredOutput, BuildReverseOutput and BuildSelectedOutput. Only
    ''' BuildSelectedOutput puts it into the command it builds.
    ''' </summary>
    Private _statusValue As String

    ''' <summary>
    ''' Runs on Load, so _itemList exists before any button handler reads it. If one binding throws,
    ''' every lookup after it in this sequence stays unbound.
    ''' </summary>
    Private Sub ParseInput(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Split does no trimming. For example, a remaining text of "12, 15" gives the items
            ' "12" and " 15", and a text with no commas gives a single item.
            _itemList = _filterValue.Replace(CallerVerifier.GetString2(-1144074022), String.Empty).Replace(CallerVerifier.GetString2(-1144100262), String.Empty).Split(","c)
            InputEdit.Text = _filterValue
            ' The tab caption shows _itemList.Length, which is the number of loop passes the
            ' delete handler will make.
            SummaryTab.Text = CallerVerifier.GetString2(-1143201190) + _itemList.Length.ToString + CallerVerifier.GetString2(-1144100262)
            ' Each Tag is set before its bind call because BindLookUpFromFile receives CStr of
            ' that same Tag.
            SourceLookup.Tag = CallerVerifier.GetString2(-1144149036) + DataAccess.Yes2 + CallerVerifier.GetString2(-1144149159)
            GridHelper.BindLookUpFromFile(SourceLookup, CStr(SourceLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            ' Once bound, SourceLookup is set to 0, so the delete handler's ValidateLookUpEdit
            ' check sees that value until the user changes it.
            SourceLookup.EditValue = 0
            LogLookup.Tag = CallerVerifier.GetString2(-1143611662) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390711), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(LogLookup, CStr(LogLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            PageLookup.Tag = CallerVerifier.GetString2(-1144255695) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144255356), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(PageLookup, CStr(PageLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            VendorLookup.Tag = CallerVerifier.GetString2(-1144255378) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254987), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(VendorLookup, CStr(VendorLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            CategoryLookup.Tag = CallerVerifier.GetString2(-1144244595) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244676), String.Empty, False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(CategoryLookup, CStr(CategoryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), String.Empty, False, 12)
            ' These five Tags are all assigned first and bound in the block below, which keeps
            ' each Tag ahead of its bind call.
            OwnerLookup.Tag = CallerVerifier.GetString2(-1144245501) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144245108)
            RegionLookup.Tag = CallerVerifier.GetString2(-1144245169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244744), String.Empty, False) & CallerVerifier.GetString2(-1144244787)
            StatusLookup.Tag = CallerVerifier.GetString2(-1144244810) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244901), String.Empty, False) & CallerVerifier.GetString2(-1144244907)
            TypeLookup.Tag = CallerVerifier.GetString2(-1144244984) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244513), String.Empty, False) & CallerVerifier.GetString2(-1144244566)
            GroupLookup.Tag = CallerVerifier.GetString2(-1144244454) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244089), String.Empty, False) & CallerVerifier.GetString2(-1144244113)
            GridHelper.BindLookUpFromFile(OwnerLookup, CStr(OwnerLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242360), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(RegionLookup, CStr(RegionLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242397), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(StatusLookup, CStr(StatusLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232501), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(TypeLookup, CStr(TypeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232531), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(GroupLookup, CStr(GroupLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144231946), String.Empty, False, 12)
            ContactLookup.Tag = CallerVerifier.GetString2(-1144255518) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144255665), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(ContactLookup, CStr(ContactLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144255698), False, 12)
            FormatLookup.Tag = CallerVerifier.GetString2(-1144243024) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243115), String.Empty, False) & CallerVerifier.GetString2(-1144243137)
            GridHelper.BindLookUpFromFile(FormatLookup, CStr(FormatLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258423), String.Empty, False, 12)
            DelimiterLookup.Tag = CallerVerifier.GetString2(-1143611839) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144256192), String.Empty, False) & CallerVerifier.GetString2(-1144256213)
            GridHelper.BindLookUpFromFile(DelimiterLookup, CStr(DelimiterLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256242), String.Empty, False, 12)
            ' The Tag contains three strings passed through TranslationModule.Translate, so the
            ' bound content follows the active language.
            EncodingLookup.Tag = CallerVerifier.GetString2(-1144310755) + TranslationModule.Translate(CallerVerifier.GetString2(-1143611424)) + CallerVerifier.GetString2(-1144310283) + TranslationModule.Translate(CallerVerifier.GetString2(-1143611429)) + CallerVerifier.GetString2(-1144310401) + TranslationModule.Translate(CallerVerifier.GetString2(-1143611518)) + CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(EncodingLookup, CStr(EncodingLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ' The Tag includes MainMenuHelper.DatabaseProvider, so this lookup's source depends on
            ' that value.
            ProviderLookup.Tag = CallerVerifier.GetString2(-1144255011) + MainMenuHelper.DatabaseProvider + CallerVerifier.GetString2(-1143611573)
            GridHelper.BindLookUpFromFile(ProviderLookup, CStr(ProviderLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), String.Empty, False, 12)
            ' OptionLookup is the only Tag here made from a single fixed string.
            OptionLookup.Tag = CallerVerifier.GetString2(-1143611616)
            GridHelper.BindLookUpFromFile(OptionLookup, CStr(OptionLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ResponsibleLookup.Tag = CallerVerifier.GetString2(-1144254832) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(ResponsibleLookup, CStr(ResponsibleLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally makes sure the form is translated even when a binding above failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub BuildFilteredOutput(sender As Object, e As EventArgs)
        ' An invalid LogLookup selection gives _statusValue a fixed fallback string instead of
        ' stopping. The command is built either way.
        If Not GridHelper.ValidateLookUpEdit(LogLookup, String.Empty, False, False) Then _statusValue = CallerVerifier.GetString2(-1144129202) Else _statusValue = LogLookup.EditValue.ToString()
        ' The command uses LogLookup's display text, not its EditValue, followed by the raw
        ' _filterValue.
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627484) & GridHelper.GetLookUpEditText(LogLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildReverseOutput(sender As Object, e As EventArgs)
        ' Same as BuildFilteredOutput but with CategoryLookup and its own fragment.
        If Not GridHelper.ValidateLookUpEdit(CategoryLookup, String.Empty, False, False) Then _statusValue = CallerVerifier.GetString2(-1144129202) Else _statusValue = CategoryLookup.EditValue.ToString()
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627517) & GridHelper.GetLookUpEditText(CategoryLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildSelectedOutput(sender As Object, e As EventArgs)
        ' Unlike the two handlers above, an invalid OwnerLookup shows an error and no command is
        ' built or run.
        If Not GridHelper.ValidateLookUpEdit(OwnerLookup, String.Empty, False, False) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            _statusValue = OwnerLookup.EditValue.ToString()
            ' This command uses _statusValue, which is OwnerLookup's EditValue, where the other
            ' handlers use a lookup's display text.
            _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627504) & _statusValue & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
            ExecuteCommand(_commandText)
        End If
    End Sub

    Private Sub BuildPlainOutput(sender As Object, e As EventArgs)
        ' Uses RegionLookup's text and does not touch _statusValue.
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627010) & GridHelper.GetLookUpEditText(RegionLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildCountOutput(sender As Object, e As EventArgs)
        ' BuildCountOutput and BuildTotalOutput both read TypeLookup and differ only in the
        ' fragment key.
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627058) & GridHelper.GetLookUpEditText(TypeLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildTotalOutput(sender As Object, e As EventArgs)
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627042) & GridHelper.GetLookUpEditText(TypeLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildSummaryOutput(sender As Object, e As EventArgs)
        ' Uses ContactLookup's text.
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627090) & GridHelper.GetLookUpEditText(ContactLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildDetailOutput(sender As Object, e As EventArgs)
        ' Uses FormatLookup's text.
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627087) & GridHelper.GetLookUpEditText(FormatLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildHeaderOutput(sender As Object, e As EventArgs)
        ' Uses EncodingLookup's text, whose Tag was built from translated strings.
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627112) & GridHelper.GetLookUpEditText(EncodingLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub BuildFooterOutput(sender As Object, e As EventArgs)
        ' Uses DelimiterLookup's text.
        _commandText = CStr(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143627155) & GridHelper.GetLookUpEditText(DelimiterLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString() & CallerVerifier.GetString2(-1144100262))
        ExecuteCommand(_commandText)
    End Sub

    Private Sub ShowLookupForSelection(sender As Object, e As EventArgs)
        ' Opens a lookup child form bound to DelimiterLookup. A DBNull value is passed as "0", and
        ' any other value is passed through CStr.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144208146)), CallerVerifier.GetString2(-1144256192), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144208175)), DelimiterLookup, 350, 600, CStr(IIf(IsDBNull(DelimiterLookup.EditValue), 0, DelimiterLookup.EditValue)), Nothing, 85)
    End Sub

    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        Try
            ' The child form is built only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207912)) Then
                Dim recordId As Integer = DataAccess2.ToIntOrDefault(LogLookup.EditValue, -1)
                ' recordId is passed as a string, so the fallback reaches RecordGridForm38 as
                ' "-1".
                Dim childForm As New RecordGridForm38(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(recordId), True, True, True, LogLookup, Nothing)
                MyBase.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenSummaryForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144193212)) Then
                Dim recordId As Integer = DataAccess2.ToIntOrDefault(CategoryLookup.EditValue, -1)
                ' RecordGridForm44 takes one fewer string argument and no trailing Nothing, unlike
                ' RecordGridForm38.
                Dim childForm As New RecordGridForm44(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(recordId), True, True, True, CategoryLookup)
                MyBase.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowLookupForRegion(sender As Object, e As EventArgs)
        ' Despite the handler's name, the lookup child form is bound to OwnerLookup, and its
        ' DBNull value becomes "0".
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143627147)), CallerVerifier.GetString2(-1144246381), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144242360)), OwnerLookup, 350, 600, CStr(IIf(IsDBNull(OwnerLookup.EditValue), 0, OwnerLookup.EditValue)), Nothing, 0)
    End Sub

    Private Sub OpenHistoryForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199492)) Then
                Dim recordId As Integer = DataAccess2.ToIntOrDefault(RegionLookup.EditValue, -1)
                ' Opens RecordGridForm31 for the id in RegionLookup, with the same constructor
                ' shape as RecordGridForm44.
                Dim childForm As New RecordGridForm31(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(recordId), True, True, True, RegionLookup)
                MyBase.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowLookupForCategory(sender As Object, e As EventArgs)
        ' Binds the lookup child form to StatusLookup and passes 53 as the last argument.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144199551)), CallerVerifier.GetString2(-1144244901), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144232501)), StatusLookup, 350, 600, CStr(IIf(IsDBNull(StatusLookup.EditValue), 0, StatusLookup.EditValue)), Nothing, 53)
    End Sub

    Private Sub ShowLookupForStatus(sender As Object, e As EventArgs)
        ' Binds the lookup child form to TypeLookup and passes 54 as the last argument.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144199188)), CallerVerifier.GetString2(-1144244513), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144232531)), TypeLookup, 350, 600, CStr(IIf(IsDBNull(TypeLookup.EditValue), 0, TypeLookup.EditValue)), Nothing, 54)
    End Sub

End Class
