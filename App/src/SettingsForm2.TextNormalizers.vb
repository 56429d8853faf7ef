' Event handlers for a settings form that fill path fields from file dialogs, open a style editor,
' preview a sound and prepare a lookup popup. Most handlers follow one pattern: the editor's
' current text goes to AppHelper as the starting value, and whatever it returns is written back
' into that same editor. The sound preview reads the path held in CommentTextEdit, which
' NormalizeEleventhText fills. Exceptions in the editor launch, sound preview and popup setup are
' caught and discarded.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class SettingsForm2
    Inherits XtraForm

#Region "Commandes"
    Private Sub OpenDocumentClick(sender As Object, e As EventArgs)
        Try
            ' A new StyleEditorForm is built only when ActivateOwnedForm returns False; otherwise
            ' the click does nothing further.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144288287)) = False Then
                Dim editorForm As New StyleEditorForm(StyleEdit1, GetText1, StyleEdit2, GetColor1, GetColor3, GetColor2, GetCheck1, GetLookUp1)
                ' Registering it as an owned form keeps it in front of this form and closes it
                ' when this form closes.
                AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub NormalizeFirstText(sender As Object, e As EventArgs)
        ' The previous path seeds the browse call, and its return value always overwrites the
        ' field.
        FirstPathTextEdit.Text = AppHelper.BrowseForExistingFile(FirstPathTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeSecondText(sender As Object, e As EventArgs)
        SecondPathTextEdit.Text = AppHelper.BrowseForExistingFile(SecondPathTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeThirdText(sender As Object, e As EventArgs)
        GetText6.Text = AppHelper.BrowseForExistingFile(GetText6.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeFourthText(sender As Object, e As EventArgs)
        FourthPathTextEdit.Text = AppHelper.BrowseForExistingFile(FourthPathTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub CloseMenuItemClick(sender As Object, e As ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub ShowHelpOnF9KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            ' The number 149 is joined to the translated message text by string concatenation, so
            ' it never passes through Translate.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 149, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub NormalizeFifthText(sender As Object, e As EventArgs)
        CodeTextEdit.Text = AppHelper.BrowseForExistingFile(CodeTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeSixthText(sender As Object, e As EventArgs)
        DescriptionTextEdit.Text = AppHelper.BrowseForExistingFile(DescriptionTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeSeventhText(sender As Object, e As EventArgs)
        SizeTextEdit.Text = AppHelper.BrowseForExistingFile(SizeTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeEighthText(sender As Object, e As EventArgs)
        ColorTextEdit.Text = AppHelper.BrowseForExistingFile(ColorTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeNinthText(sender As Object, e As EventArgs)
        ModelTextEdit.Text = AppHelper.BrowseForExistingFile(ModelTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub NormalizeTenthText(sender As Object, e As EventArgs)
        TenthPathTextEdit.Text = AppHelper.BrowseForExistingFile(TenthPathTextEdit.Text, False, String.Empty)
    End Sub

    Private Sub ExecuteCommandClick(sender As Object, e As EventArgs)
        Try
            ' The button stays disabled while PlaySoundFile runs, and the Finally block re-enables
            ' it even when playback throws.
            RefreshButton.Enabled = False
            AppHelper.PlaySoundFile(CommentTextEdit.Text, True)
        Catch
        Finally
            RefreshButton.Enabled = True
        End Try
    End Sub

    Private Sub NormalizeEleventhText(sender As Object, e As EventArgs)
        ' Unlike the other path pickers, this one uses a filtered browse with two looked-up
        ' strings, and the chosen file feeds the sound preview in ExecuteCommandClick.
        CommentTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1142272461), CommentTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub PopulateLookupColumnsOnOpening(sender As Object, e As CancelEventArgs) Handles ServerSearchLookUp.QueryPopUp
        Try
            ' Columns must be generated before the first one can be hidden. If the view has no
            ' columns, Columns(0) throws, the catch skips the sizing steps, and the popup still
            ' opens.
            DirectCast(ServerSearchLookUp.Properties, RepositoryItemGridLookUpEditBase).PopulateViewColumns()
            DirectCast(DirectCast(ServerSearchLookUp.Properties, RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
            ' BestFitResizePopup lets the popup width follow the fitted columns, which
            ' BestFitColumns then sizes from the current rows.
            DirectCast(ServerSearchLookUp.Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
            DirectCast(ServerSearchLookUp.Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
        Catch
        End Try

    End Sub
#End Region

    Private Sub NormalizeTwelfthText(sender As Object, e As EventArgs)
        LocationTextEdit.Text = AppHelper.BrowseForExistingFile(LocationTextEdit.Text, False, String.Empty)
    End Sub
    Private Sub NormalizeThirteenthText(sender As Object, e As EventArgs)
        ThirteenthPathTextEdit.Text = AppHelper.BrowseForExistingFile(ThirteenthPathTextEdit.Text, False, String.Empty)
    End Sub
    Private Sub NormalizeFourteenthText(sender As Object, e As EventArgs)
        BatchTextEdit.Text = AppHelper.BrowseForExistingFile(BatchTextEdit.Text, False, String.Empty)
    End Sub
    ''' <summary>
    ''' These last path fields use the same browse-and-overwrite step as the earlier ones.
    ''' </summary>
    Private Sub NormalizeFifteenthText(sender As Object, e As EventArgs)
        FifteenthPathTextEdit.Text = AppHelper.BrowseForExistingFile(FifteenthPathTextEdit.Text, False, String.Empty)
    End Sub

End Class
