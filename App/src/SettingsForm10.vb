' Edits one stored record through fifteen editors and opens grid windows over database queries.
' Load builds connectionText with DatabaseHelper.BuildRecordText; an empty result stops the load.
' When DatabaseHelper.StoreSyncTarget is 1, LoadValues fills the editors and SaveItem writes them
' back through SaveValues. Both methods use the same keys in the same order. Choosing a valid
' section sets sectionConnection and fills PageLookup, which EditButton and DeleteButton then
' read. Each query first assigns the shared DataAccess.ControlTypeName and then passes it to
' FillTable or ExecuteScalarInt, so it only ever holds the most recent query text.
Imports System.IO
Imports DevExpress.XtraEditors

Public NotInheritable Class SettingsForm10
    ''' <summary>
    ''' Set once in Load and passed to every query except those of EditButton and DeleteButton.
    ''' </summary>
    Private connectionText As String
    ''' <summary>
    ''' Stays empty until SectionLookup_EditValueChanged accepts a selection, so EditButton and
    ''' DeleteButton pass an empty string before a section is chosen.
    ''' </summary>
    Private sectionConnection As String = String.Empty
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub SettingsForm10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' An empty result shows the error box and exits before any value is loaded or lookup
            ' bound, though the Finally block still translates the form.
            connectionText = DatabaseHelper.BuildRecordText(0, String.Empty)
            If connectionText = String.Empty Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143155260), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Values load only under the same StoreSyncTarget = 1 condition that
            ' SaveItem_ItemClick checks before saving.
            If DatabaseHelper.StoreSyncTarget = 1 Then Call LoadValues()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143155355)
            Dim dt As DataTable = DatabaseHelper.FillTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143155423), connectionText)
            GridHelper.BindLookUpTable(Me.SectionLookup, dt, CallerVerifier.GetString2(-1143155395), CallerVerifier.GetString2(-1143155395), String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early Exit Sub and any caught exception.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one statement per editor with QueryTaggedValue, keyed by the same strings LoadValues
    ''' reads, and runs the whole list as a single batch through RunBatchInTransaction.
    ''' </summary>
    Private Sub SaveValues()
        Try
            Dim ls As New List(Of String)
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156054), Me.NameEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156040), Me.CodeEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156083), Me.AuthorEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156031), Me.KeywordEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143155970), Me.CategoryEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156452), Me.DateEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156399), Me.NotesEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156115), Me.CommentMemo.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156555), Me.BodyEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156865), Me.TitleEdit.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156958), Me.PreviewMemo.Text, CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143156980), Me.SummaryMemo.Text, CallerVerifier.GetString2(-1144140276)))
            ' The check box is saved through QueryWithOptionalFlag as a Boolean, and LoadValues
            ' reads it back with CBool, so stored text that does not convert makes that load
            ' throw.
            ls.Add(DatabaseHelper.QueryWithOptionalFlag(CallerVerifier.GetString2(-1143156495), Me.PublishCheck.Checked, CallerVerifier.GetString2(-1144140276)))
            ' The path is escaped and then normalized against FilePathPrefix, and LoadValues
            ' reverses this with CombinePathSegments on the same prefix.
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1143155597), DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(Me.PathEdit.Text), DatabaseHelper.FilePathPrefix), CallerVerifier.GetString2(-1144140276)))
            ls.Add(DatabaseHelper.QueryTaggedValue(CallerVerifier.GetString2(-1144140204), Me.ValueEdit.Text, CallerVerifier.GetString2(-1144140276)))
            If ls.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, ls, 30, Nothing, CType(1, Byte), False, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' When StoreSyncTarget is not 1 the click does nothing and shows no message.
            If DatabaseHelper.StoreSyncTarget = 1 Then Call SaveValues()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fields load in order inside one Try, so an exception stops at that field. For example, a
    ''' CBool failure on PublishCheck leaves PathEdit and ValueEdit with their old text.
    ''' </summary>
    Private Sub LoadValues()
        Try
            Me.NameEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156054), CallerVerifier.GetString2(-1144140276))
            Me.CodeEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156040), CallerVerifier.GetString2(-1144140276))
            Me.AuthorEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156083), CallerVerifier.GetString2(-1144140276))
            Me.KeywordEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156031), CallerVerifier.GetString2(-1144140276))
            Me.CategoryEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143155970), CallerVerifier.GetString2(-1144140276))
            Me.DateEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156452), CallerVerifier.GetString2(-1144140276))
            Me.NotesEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156399), CallerVerifier.GetString2(-1144140276))
            Me.CommentMemo.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156115), CallerVerifier.GetString2(-1144140276))
            Me.BodyEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156555), CallerVerifier.GetString2(-1144140276))
            Me.TitleEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156865), CallerVerifier.GetString2(-1144140276))
            Me.PreviewMemo.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156958), CallerVerifier.GetString2(-1144140276))
            Me.SummaryMemo.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156980), CallerVerifier.GetString2(-1144140276))
            Me.PublishCheck.Checked = CBool(DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143156495), CallerVerifier.GetString2(-1144140276)))
            ' Forward slashes, ChrW(47), become backslashes, ChrW(92), before combining; "a/b.png"
            ' becomes "a\b.png". Setting the text raises PathEdit_EditValueChanged, which reloads
            ' the preview.
            Me.PathEdit.Text = AppHelper.CombinePathSegments(DatabaseHelper.FilePathPrefix, DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1143155597), CallerVerifier.GetString2(-1144140276)).Replace(ChrW(47), ChrW(92)))
            Me.ValueEdit.Text = DatabaseHelper.QueryUserValue(CallerVerifier.GetString2(-1144140204), CallerVerifier.GetString2(-1144140276))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        ' Unlike Load, this calls LoadValues without checking StoreSyncTarget.
        Call LoadValues()
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As System.EventArgs) Handles BrowseButton.Click
        Try
            ' The current path is the dialog's starting point, and the returned path replaces it,
            ' which triggers the preview update.
            Me.PathEdit.Text = AppHelper.BrowseForExistingFile(Me.PathEdit.Text, False, DatabaseHelper.FileBrowseFolder)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub PathEdit_EditValueChanged(sender As Object, e As System.EventArgs) Handles PathEdit.EditValueChanged
        ' The old image is kept so it can be disposed only after the picture box no longer shows
        ' it.
        Dim previousImage As Image = Me.Picture.Image
        Try
            ' Image.FromFile holds the file open until the image is disposed. A path that does not
            ' exist clears the picture instead of throwing.
            If File.Exists(Me.PathEdit.Text) Then Me.Picture.Image = Image.FromFile(Me.PathEdit.Text) Else Me.Picture.Image = Nothing
        Catch ex As Exception
            Me.Picture.Image = Nothing
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        ' Reached on both success and failure, so the previous image is released whatever happened
        ' to the new one.
        If previousImage IsNot Nothing Then previousImage.Dispose()
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As System.EventArgs) Handles CancelButton.Click
        Try
            ' A new window is created only when ActivateOwnedForm returns False, and it is added
            ' as an owned form so later checks can find it. Any exception is swallowed without a
            ' message.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) = False Then
                Dim t As New DataGridForm27(CallerVerifier.GetString2(-1143155436), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(t)
                t.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as CancelButton_Click, with a different first argument to the new window.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As System.EventArgs) Handles ResetButton.Click
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) = False Then
                Dim t As New DataGridForm27(CallerVerifier.GetString2(-1143155097), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(t)
                t.Show()
            End If
        Catch
        End Try
    End Sub
    Private Sub EditButton_Click(sender As Object, e As System.EventArgs) Handles EditButton.Click
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) = False Then
                ' The query text places PageLookup.Text twice between three fixed strings. The
                ' window receives sectionConnection, so it targets the chosen section only after
                ' SectionLookup has set it.
                Dim mb As String = CallerVerifier.GetString2(-1144140264) + Me.PageLookup.Text + CallerVerifier.GetString2(-1143155178) + Me.PageLookup.Text + CallerVerifier.GetString2(-1143154716)
                Dim t As New DataGridForm27(mb, CallerVerifier.GetString2(-1144166345), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, sectionConnection)
                Me.AddOwnedForm(t)
                t.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try block, and it queries the table on every click, even when an
    ''' existing window is activated rather than created.
    ''' </summary>
    Private Sub OpenButton_Click(sender As Object, e As System.EventArgs) Handles OpenButton.Click
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143154701)
        Dim dt As DataTable = DatabaseHelper.FillTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143154771), connectionText)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144157835)) = False Then
            Dim t As New GridForm6(dt, CallerVerifier.GetString2(-1144460151), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            Me.AddOwnedForm(t)
            t.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CancelButton_Click, with its own first and second arguments.
    ''' </summary>
    Private Sub NewButton_Click(sender As Object, e As System.EventArgs) Handles NewButton.Click
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) = False Then
                Dim t As New DataGridForm27(CallerVerifier.GetString2(-1143154754), CallerVerifier.GetString2(-1144166345), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(t)
                t.Show()
            End If
        Catch
        End Try
    End Sub
    Private Sub DeleteButton_Click(sender As Object, e As System.EventArgs) Handles DeleteButton.Click
        Try
            ' A page must be selected first; otherwise an error box is shown and nothing is
            ' queried.
            If GridHelper.ValidateLookUpEdit(Me.PageLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143154871), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim com As String = DatabaseHelper.GetRecordName(0)
            ' Joins the record name from GetRecordName(0) and the page text into the query, which
            ' runs on sectionConnection rather than connectionText.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143154896) + com + CallerVerifier.GetString2(-1143154486) + Me.PageLookup.Text + CallerVerifier.GetString2(-1144101247)
            Dim dt As DataTable = DatabaseHelper.FillTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143154771), sectionConnection)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144157835)) = False Then
                Dim t As New GridForm6(dt, CallerVerifier.GetString2(-1144460151), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
                Me.AddOwnedForm(t)
                t.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' On a valid section, the handler shows the count, rebuilds sectionConnection from the section
    ''' value, and rebinds PageLookup. An invalid selection only shows an alert, leaving
    ''' sectionConnection and PageLookup as they were.
    ''' </summary>
    Private Sub SectionLookup_EditValueChanged(sender As Object, e As System.EventArgs) Handles SectionLookup.EditValueChanged
        Try
            If GridHelper.ValidateLookUpEdit(Me.SectionLookup, String.Empty, False, False) = True Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143154473) & Me.SectionLookup.EditValue & CallerVerifier.GetString2(-1144101247)
                Dim count As Integer = DatabaseHelper.ExecuteScalarInt(DataAccess.ControlTypeName, connectionText, 30)
                ' The label shows a fixed prefix followed by the scalar result; a count of 42
                ' appends "42".
                Me.CountLabel.Text = CallerVerifier.GetString2(-1144460231) + count.ToString
                sectionConnection = DatabaseHelper.BuildRecordText(0, CStr(Me.SectionLookup.EditValue))
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143154609) & Me.SectionLookup.EditValue & CallerVerifier.GetString2(-1144101247)
                ' The page list is read through connectionText, not the sectionConnection that was
                ' just built.
                Dim dt As DataTable = DatabaseHelper.FillTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143154771), connectionText)
                GridHelper.BindLookUpTable(Me.PageLookup, dt, CallerVerifier.GetString2(-1143154194), CallerVerifier.GetString2(-1143154194), CallerVerifier.GetString2(-1143154179), False, 12)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144459560), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
