' Lets the user compose a message, preview its content as HTML, attach files and send it through
' MailSender.SendMail. The constructor copies the caller's defaults into the editors and two
' fields. The Load handler then fills the source combo from the Printers table, selects a stored
' or first entry, and loads any semicolon-separated default attachments into FileList. Each change
' to ContentMemo re-renders PreviewBrowser through ContentMemo_Validated. On send, GetFiles
' rebuilds the attachment string from FileList, and whichever memo has text decides which SendMail
' argument carries the body.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO

Public Class SnippetEditorForm

    ''' <summary>
    ''' Only stores the defaults; _DefaultAttachments is not split until the form loads, and
    ''' FileEditItem always starts empty whatever is passed.
    ''' </summary>
    Public Sub New(ByVal DefaultCompanyTitleName As String, ByVal DefaultMovementType As String, Optional ByVal DefaultBodyValue As String = "",
                   Optional AutoSend As Boolean = True, Optional DefaultContent As String = "",
                   Optional DefaultAttachments As String = "", Optional DefaultData As String = "")
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PathEditItem.EditValue = DefaultCompanyTitleName
        DataEditItem.EditValue = DefaultData
        TitleEditItem.EditValue = DefaultMovementType
        TextMemo.Text = DefaultBodyValue
        ContentMemo.Text = DefaultContent
        _DefaultAttachments = DefaultAttachments
        _AutoSend = AutoSend
        FileEditItem.EditValue = String.Empty
    End Sub

    Dim _AutoSend As Boolean
    ''' <summary>
    ''' Semicolon-separated paths read by Load; an empty string preloads nothing, while Nothing
    ''' makes Load fail inside its Try and show the error box.
    ''' </summary>
    Dim _DefaultAttachments As String

    ''' <summary>
    ''' Called directly with Nothing arguments from Load, the file import and EditValueChanged, so
    ''' it must not use sender or e; preview failures are swallowed so editing continues.
    ''' </summary>
    Private Sub ContentMemo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentMemo.Validated
        Try
            AppHelper.LoadHtmlIntoBrowser(PreviewBrowser, ContentMemo.Text)
        Catch
        End Try
    End Sub

    Private Sub CloseMenu_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseButton.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' The outer Finally translates the form even when the inner Catch has already shown an error.
    ''' </summary>
    Private Sub SnippetEditorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                Dim bu As Integer
                ' The combo must be filled first because the fallback below selects MF.Items(0).
                LoadPrinters(CType(SourceComboItem.Edit, RepositoryItemComboBox))
                Dim SetupPrinter As String = DataAccess2.ExecuteScalarString("" & DataAccess.AppDataFolderName & ")")
                ' An empty stored value falls back to the first loaded entry, or to a 10000 ms (10
                ' second) alert when the combo stayed empty.
                If SetupPrinter.Length = 0 Then
                    Try
                        Dim MF As RepositoryItemComboBox = CType(SourceComboItem.Edit, RepositoryItemComboBox)
                        If MF.Items.Count = 0 Then
                            GridHelper.ShowTimedAlert(TranslationModule.Translate("699"), 10000)
                        Else
                            SourceComboItem.EditValue = MF.Items(0)
                        End If
                    Catch
                    End Try
                Else
                    SourceComboItem.EditValue = SetupPrinter
                End If
                ' ATTACHMENTPATH is overwritten for each path, so the last folder wins;
                ' "C:\a\x.pdf;D:\b\y.png" leaves D:\b stored for the next add dialog.
                If _DefaultAttachments.Length > 0 Then
                    Dim Arr As String() = _DefaultAttachments.Split(";"c)
                    For bu = 0 To Arr.Length - 1
                        FileList.Items.Add(Arr(bu), 0)
                        DataAccess.SettingsKey.SetValue("ATTACHMENTPATH", System.IO.Path.GetDirectoryName(Arr(bu)))
                    Next
                    ' Caption shows the item count, e.g. two paths give "Dosyalar (2)"; the add
                    ' and remove handlers refresh it the same way.
                    FilesTabPage.Text = "Dosyalar (" & FileList.Items.Count.ToString & ")"
                End If
                ' Opens the text tab only when plain text came without HTML content, matching the
                ' body precedence used when sending.
                If TextMemo.Text.Length > 0 And ContentMemo.Text.Length = 0 Then
                    Me.TabControl.SelectedTabPage = TextTabPage
                End If
                ContentMemo_Validated(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show("" & ex.Message.ToString, TranslationModule.Translate("505"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Finally
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' SqlClient is used when DataAccess.IsDirty is set, OleDb otherwise; both branches add
    ''' PrinterName values and warn when no rows exist. Errors are swallowed, so the combo can stay
    ''' empty.
    ''' </summary>
    Private Sub LoadPrinters(ByVal mf As RepositoryItemComboBox)
        Try
            Dim SQL As String = "Select PrinterName from Printers"
            If DataAccess.IsDirty Then
                Using dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, SQL, True)
                    If dr.HasRows Then
                        Do While dr.Read
                            mf.Items.Add(dr("PrinterName"))
                        Loop
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("1170"), TranslationModule.Translate("505"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End Using
            Else
                Using dr As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, SQL, True)
                    If dr.HasRows Then
                        Do While dr.Read
                            mf.Items.Add(dr("PrinterName"))
                        Loop
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("1170"), TranslationModule.Translate("505"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End Using
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Body precedence: non-empty ContentMemo goes into Page, otherwise non-empty TextMemo goes
    ''' into HtmlPage, and Extra is always empty. For example, empty content with text "Hi" gives
    ''' HtmlPage "Hi" and Page "". The last branch runs only when both memos are empty, so the check
    ''' below rejects it.
    ''' </summary>
    Private Sub SendMenu_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        Try
            Dim attFiles As String = GetFiles()
            Dim Page As String
            Dim Extra As String
            Dim HtmlPage As String
            If ContentMemo.Text.Length > 0 Then
                Page = ContentMemo.Text
                Extra = String.Empty
                HtmlPage = String.Empty
            ElseIf TextMemo.Text.Length > 0 Then
                HtmlPage = TextMemo.Text
                Page = String.Empty
                Extra = String.Empty
            Else
                Page = ContentMemo.Text
                Extra = String.Empty
                HtmlPage = String.Empty
            End If
            If Page.Length = 0 And Extra.Length = 0 And HtmlPage.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("1172"), TranslationModule.Translate("505"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Single quotes in the selected name are doubled before being embedded in the query
            ' text, e.g. O'Neil becomes O''Neil.
            Dim AccountId As Integer = DataAccess2.ExecuteScalarInt("" & Replace(CStr(SourceComboItem.EditValue), "'", "''") & "")
            ' The first two arguments are always empty; the attachment string, resolved AccountId
            ' and _AutoSend are passed alongside the editor values.
            MailSender.SendMail(String.Empty, String.Empty, CStr(PathEditItem.EditValue), CStr(DataEditItem.EditValue), CStr(FileEditItem.EditValue), CStr(TitleEditItem.EditValue), HtmlPage, Page, Extra, _AutoSend, attFiles, AccountId, True, False, False, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show("" & ex.Message.ToString, TranslationModule.Translate("505"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the entries that still exist on disk with ';' and skips missing ones: a.txt (exists),
    ''' b.txt (missing), c.txt (exists) give "a.txt;c.txt". Returns an empty string for an empty
    ''' list or any error.
    ''' </summary>
    Private Function GetFiles() As String
        Try
            Dim tmb As String = String.Empty
            For jk = 0 To Me.FileList.Items.Count - 1
                If File.Exists(CStr(Me.FileList.Items(jk).Value)) Then
                    tmb += FileList.Items(jk).Value & ";"
                End If
            Next
            If tmb.Length > 0 Then
                ' Drops the separator appended after the last path.
                tmb = tmb.Remove(tmb.Length - 1, 1)
            End If
            Return tmb
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' FilterIndex is 1-based, so 2 preselects the bmp filter; the chosen file's folder is saved as
    ''' ATTACHMENTPATH for the next dialog.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Try
            OpenDialog.Title = TranslationModule.Translate("1174")
            OpenDialog.InitialDirectory = CStr(DataAccess.SettingsKey.GetValue("ATTACHMENTPATH", ""))
            OpenDialog.Filter = "Tüm Dosyalar (*.*)|*.*|Bilgisayar (*.bmp)|*.bmp|JPEG (*.jpg)|*.jpg|PNG (*.png)|*.png"
            OpenDialog.FilterIndex = 2
            If OpenDialog.ShowDialog() = DialogResult.OK Then
                FileList.Items.Add(OpenDialog.FileName, 0)
                FilesTabPage.Text = "Dosyalar (" & FileList.Items.Count.ToString & ")"
                DataAccess.SettingsKey.SetValue("ATTACHMENTPATH", System.IO.Path.GetDirectoryName(OpenDialog.FileName))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        SilSeciliKayitlar(FileList)
    End Sub

    ''' <summary>
    ''' Selected items are collected before removal because removing while walking SelectedIndices
    ''' would shift the remaining indexes. The Finally refreshes the tab count even if a removal
    ''' throws.
    ''' </summary>
    Private Sub SilSeciliKayitlar(ByVal lbf As ImageListBoxControl)
        Try
            ' kaldırıcıyız obje dizisi için yer ayırmalıyız
            Dim silinecekListe As New ArrayList()

            'önce seçilenler kaldırılacak dizin oluşturalım
            For Each dizin As Integer In lbf.SelectedIndices
                silinecekListe.Add(lbf.Items(dizin))
            Next

            ' şimdide listedeki herşeyi kaldırıyoruz
            For Each silinecekListeElemani As [Object] In silinecekListe
                lbf.Items.Remove(silinecekListeElemani)
            Next
        Catch
        Finally
            FilesTabPage.Text = "Dosyalar (" & FileList.Items.Count.ToString & ")"
        End Try
    End Sub

    Private Sub FileList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileList.KeyDown
        If e.KeyCode = Keys.Delete Then
            SilSeciliKayitlar(FileList)
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected entry with its associated program; errors such as a deleted file are
    ''' ignored.
    ''' </summary>
    Private Sub FileList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileList.DoubleClick
        Try
            If FileList.SelectedIndex > -1 Then
                System.Diagnostics.Process.Start(FileList.Items(FileList.SelectedIndex).ToString())
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads a file into ContentMemo and refreshes the preview; FilterIndex 2 preselects the txt
    ''' filter. IMPORTPATH is only read here, never updated, and a file that no longer exists clears
    ''' the memo instead.
    ''' </summary>
    Private Sub OpenFileMenu_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LoadTextItem.ItemClick
        Try
            OpenDialog.Title = TranslationModule.Translate("1175")
            OpenDialog.InitialDirectory = CStr(DataAccess.SettingsKey.GetValue("IMPORTPATH", ""))
            OpenDialog.Filter = "Tüm Dosyalar (*.*)|*.*|Text (*.txt)|*.txt|HTML (*.htm)|*.htm"
            OpenDialog.FilterIndex = 2
            If OpenDialog.ShowDialog() = DialogResult.OK Then
                If Not File.Exists(OpenDialog.FileName) Then
                    ContentMemo.Text = String.Empty
                    Exit Sub
                End If
                Using oku As New StreamReader(OpenDialog.FileName)
                    ContentMemo.Text = oku.ReadToEnd
                    ContentMemo_Validated(Nothing, Nothing)
                End Using
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the preview in step with every edit, not only when the memo loses focus.
    ''' </summary>
    Private Sub ContentMemo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentMemo.EditValueChanged
        ContentMemo_Validated(Nothing, Nothing)
    End Sub
End Class
