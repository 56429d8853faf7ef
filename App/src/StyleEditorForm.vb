''' <summary>
''' A dialog that edits a set of button style values held in another form's editors, and previews
''' them on a sample button. The constructor keeps references to the caller's editors. Load copies
''' their values into this form's own editors, and only the OK click writes them back, so Discard
''' leaves the caller unchanged. Each editor change on this form runs UpdatePreview, which rebuilds
''' the preview button's text, size, font, colours and image from the current editor values. The
''' image location editor is optional: without it, a default value is shown and nothing is written
''' back for it.
''' </summary>
Public NotInheritable Class StyleEditorForm

    Private widthTarget As DevExpress.XtraEditors.TextEdit
    Private heightTarget As DevExpress.XtraEditors.TextEdit
    Private fontSizeTarget As DevExpress.XtraEditors.SpinEdit
    Private foreColorTarget As DevExpress.XtraEditors.ColorEdit
    Private backColor2Target As DevExpress.XtraEditors.ColorEdit
    Private backColorTarget As DevExpress.XtraEditors.ColorEdit
    Private boldTarget As DevExpress.XtraEditors.CheckEdit
    Private imageLocationTarget As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Only references are stored. The caller's editors are read in Load and written in
    ''' OkButton_Click, so every argument except the optional last one has to be set before the form
    ''' loads.
    ''' </summary>
    Public Sub New(widthSource As DevExpress.XtraEditors.TextEdit, heightSource As DevExpress.XtraEditors.TextEdit, fontSizeSource As DevExpress.XtraEditors.SpinEdit, foreColorSource As DevExpress.XtraEditors.ColorEdit, backColor2Source As DevExpress.XtraEditors.ColorEdit, backColorSource As DevExpress.XtraEditors.ColorEdit, boldSource As DevExpress.XtraEditors.CheckEdit, Optional imageLocationSource As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()
        widthTarget = widthSource
        heightTarget = heightSource
        fontSizeTarget = fontSizeSource
        foreColorTarget = foreColorSource
        backColor2Target = backColor2Source
        backColorTarget = backColorSource
        boldTarget = boldSource
        imageLocationTarget = imageLocationSource
    End Sub

    Private Sub StyleEditorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each assignment to this form's editors raises its change handler, so UpdatePreview
            ' runs many times here while the other editors still hold their designer values.
            WidthSpin.EditValue = widthTarget.EditValue
            HeightSpin.EditValue = heightTarget.EditValue
            FontSizeSpin.EditValue = fontSizeTarget.EditValue

            ForeColorEdit.Color = foreColorTarget.Color
            BackColor2Edit.Color = backColor2Target.Color
            BackColorEdit.Color = backColorTarget.Color
            BoldCheck.Checked = boldTarget.Checked
            ' The lookup's item list is kept as a string in Tag, with each entry passed through
            ' the translator before GridHelper binds the lookup from it.
            ImageLocationLookUp.Tag = "ValueMember=bbh,DisplayMember=bbh,Values=" & TranslationModule.Translate("Çoxtünlü") & ":|" & TranslationModule.Translate("Qara") & ":|" & TranslationModule.Translate("Enli qaraçək") & ":|" & TranslationModule.Translate("Yarımqara") & ":|" & TranslationModule.Translate("Enli yarımqaraçək") & ":|" & TranslationModule.Translate("Dizaynetti çoxtünlü") & ":|" & TranslationModule.Translate("Dizaynetti qara") & ":|" & TranslationModule.Translate("Dizaynetti enli qaraçək") & ":|" & TranslationModule.Translate("Dizaynetti yarımqara") & ":"
            GridHelper.BindLookUpFromFile(ImageLocationLookUp, ImageLocationLookUp.Tag, "ValueMember", "DisplayMember", String.Empty, False, 12)
            ' With no target editor, or an empty target value, the lookup falls back to the value
            ' 4.
            If imageLocationTarget Is Nothing OrElse AppHelper.IsNullOrEmptyValue(imageLocationTarget.EditValue) Then
                ImageLocationLookUp.EditValue = 4
            Else
                ImageLocationLookUp.EditValue = imageLocationTarget.EditValue
            End If

            ' Runs once more after every value is loaded, so the preview matches the complete set
            ' of values rather than whatever state an earlier change handler saw.
            UpdatePreview()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Sits in Finally so the form's captions are translated even when loading fails and
            ' the alert is shown.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub UpdatePreview()
        ' An exception here is caught and ignored, so any preview properties set before the
        ' failure remain applied.
        Try

            PreviewButton.Text = PreviewTextEdit.Text
            PreviewButton.Size = New Drawing.Point(WidthSpin.EditValue, HeightSpin.EditValue)
            If BoldCheck.Checked Then
                PreviewButton.Appearance.Font = New Font("Tahoma", FontSizeSpin.EditValue, FontStyle.Bold)
            Else
                PreviewButton.Appearance.Font = New Font("Tahoma", FontSizeSpin.EditValue)
            End If

            PreviewButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            ' Only a colour whose Name is "Transparent" counts as unset and leaves the preview's
            ' current colour as it is; every other colour is applied.
            If Not ForeColorEdit.Color.Name = "Transparent" Then
                PreviewButton.Appearance.ForeColor = ForeColorEdit.Color
            End If
            If Not BackColor2Edit.Color.Name = "Transparent" Then
                PreviewButton.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
                PreviewButton.Appearance.BackColor = BackColor2Edit.Color
            End If
            If Not BackColorEdit.Color.Name = "Transparent" Then
                PreviewButton.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
                PreviewButton.Appearance.BackColor2 = BackColorEdit.Color
            End If
            ' The image is replaced only when the path text is non-empty and the file exists, so a
            ' bad path keeps the previous image.
            If ImageFileEdit.Text.Length > 0 And IO.File.Exists(ImageFileEdit.Text) Then
                ' The file image is copied into a new Bitmap so it can be disposed at once, which
                ' frees the file. The previous preview image is disposed only after the new one
                ' has been assigned.
                Dim oldImage As Image = PreviewButton.Image
                Using loadedImage As Image = Image.FromFile(ImageFileEdit.Text)
                    PreviewButton.Image = New Bitmap(loadedImage)
                End Using
                If oldImage IsNot Nothing Then oldImage.Dispose()
                PreviewButton.ImageLocation = ImageLocationLookUp.EditValue
            End If


        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each change handler from here down re-runs UpdatePreview, so the preview follows every edit.
    ''' </summary>
    Private Sub PreviewTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PreviewTextEdit.EditValueChanged
        UpdatePreview()
    End Sub

    Private Sub BoldCheck_CheckedChanged(sender As Object, e As EventArgs) Handles BoldCheck.CheckedChanged
        UpdatePreview()
    End Sub

    Private Sub WidthSpin_EditValueChanged(sender As Object, e As EventArgs) Handles WidthSpin.EditValueChanged
        UpdatePreview()
    End Sub

    Private Sub HeightSpin_EditValueChanged(sender As Object, e As EventArgs) Handles HeightSpin.EditValueChanged
        UpdatePreview()
    End Sub

    Private Sub FontSizeSpin_EditValueChanged(sender As Object, e As EventArgs) Handles FontSizeSpin.EditValueChanged
        UpdatePreview()
    End Sub

    Private Sub ForeColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ForeColorEdit.EditValueChanged
        UpdatePreview()
    End Sub

    Private Sub BackColor2Edit_EditValueChanged(sender As Object, e As EventArgs) Handles BackColor2Edit.EditValueChanged
        UpdatePreview()
    End Sub

    Private Sub BackColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles BackColorEdit.EditValueChanged
        UpdatePreview()
    End Sub

    ''' <summary>
    ''' Closes without writing anything back to the caller's editors.
    ''' </summary>
    Private Sub DiscardButton_Click(sender As Object, e As EventArgs) Handles DiscardButton.Click
        Me.Close()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Try

            ' Values are written one at a time. If one write throws, the earlier writes stay
            ' applied, and Close is skipped because the exception jumps past it.
            widthTarget.EditValue = WidthSpin.EditValue
            heightTarget.EditValue = HeightSpin.EditValue
            fontSizeTarget.EditValue = FontSizeSpin.EditValue

            foreColorTarget.Color = ForeColorEdit.Color
            backColor2Target.Color = BackColor2Edit.Color
            backColorTarget.Color = BackColorEdit.Color
            boldTarget.Checked = BoldCheck.Checked
            If Not imageLocationTarget Is Nothing Then
                imageLocationTarget.EditValue = ImageLocationLookUp.EditValue
            End If
            Me.Close()

        Catch

        End Try
    End Sub

    Private Sub NormalizeButton_Click(sender As Object, e As EventArgs) Handles NormalizeButton.Click

        ' The current path is passed as the starting point for the browse, and its result replaces
        ' the text. The preview is then refreshed so the chosen file loads onto the preview
        ' button.
        ImageFileEdit.Text = AppHelper.BrowseForExistingFile(ImageFileEdit.Text, False, String.Empty)
        UpdatePreview()

    End Sub

    Private Sub ImageLocationLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles ImageLocationLookUp.EditValueChanged
        UpdatePreview()
    End Sub
End Class
