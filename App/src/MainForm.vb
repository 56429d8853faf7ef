' Turns a comma-separated list of record ids into the form's working set and prepares the payment
' screen around it. On load the list is split into _fileNames, and a single id also loads a
' summary of owner, item count and amount into fields and a result label. Load binds the lookups,
' restores OptionCheckThree from a saved value and registers the form with ServiceRegistry;
' closing reverses both steps. RunBatchPayment later reads _fileNames, the option checkboxes and
' GetGroupLookup. The other handlers export the grid, read a chosen file into SecondMemo, apply
' XML pasted in ThirdMemo, mail the memos as files and run keyboard-shortcut scripts on
' _selectedIds.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Xml
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents OptionCheckSix As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' RunBatchPayment passes CInt of its EditValue when OptionCheckFour is unchecked, so Load sets
    ''' it to 0 first to give that conversion a value.
    ''' </summary>
    Friend WithEvents GetGroupLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetDetailsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetAttachmentsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetResultLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' RunBatchPayment makes it visible only after a run over exactly one id, and its click opens
    ''' that id's document.
    ''' </summary>
    Friend WithEvents GetOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NinthButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' RunBatchPayment shows this button during a run and stops between records once its text
    ''' equals the translated "Process...". HandleResetLabelClick rewrites the text when it is
    ''' clicked.
    ''' </summary>
    Friend WithEvents FourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EleventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeventhTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Chooses the import call in RunBatchPayment: checked uses RunFormAsync, unchecked uses
    ''' RunFormWithOptionsAsync with the group lookup.
    ''' </summary>
    Friend WithEvents OptionCheckFour As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' Its state is restored on Load and saved on close under the same key. In RunBatchPayment it
    ''' makes the first failed payment end the batch.
    ''' </summary>
    Friend WithEvents OptionCheckThree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionCheckTwo As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Passed to both import calls, and its CheckedChanged handler shows or hides OptionCheckSix.
    ''' </summary>
    Friend WithEvents OptionCheckOne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GridMenuItemOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GridMenuItemTwo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridMenuItemThree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents FourthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TwelfthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FourteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EleventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ThirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SixthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents EighteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NinthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionCheckFive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FifteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SixteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventeenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileOpenDialog As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Appended to the statement built in HandleImportXmlClick.
    ''' </summary>
    Private _recordId As Integer
    ''' <summary>
    ''' The raw id text from the constructor. Besides being split on Load, it is concatenated as-is
    ''' into the shortcut scripts and the print preview query.
    ''' </summary>
    Private _selectedIds As String
    ''' <summary>
    ''' The ids after splitting, despite the name. It is Nothing until Load runs with a non-empty
    ''' list, and its length sets the progress bar maximum and the multi-record flag in
    ''' RunBatchPayment.
    ''' </summary>
    Private _fileNames() As String

    ''' <summary>
    ''' These summary fields are filled only by LoadAttachmentInfo, so they keep their defaults when
    ''' more than one id is given.
    ''' </summary>
    Private _ownerName As String
    Private _itemCount As Integer
    Private _amount As Decimal
    ''' <summary>
    ''' Set only when the summary row meets the condition in LoadAttachmentInfo. Otherwise it stays
    ''' Nothing, which concatenates as empty in the captions Load builds.
    ''' </summary>
    Private _suffixText As String
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Read after a batch: the form closes by itself only when this is set, one id was given and
    ''' its payment succeeded.
    ''' </summary>
    Private _autoRun As Boolean

    ''' <summary>
    ''' selectedIds is the comma-separated list of record ids the callers pass. With autoRun the
    ''' form closes by itself once a single record has been paid.
    ''' </summary>
    Public Sub New(ByVal selectedIds As String, ByVal autoRun As Boolean)
        InitializeComponent()
        ' Stored as given; it is not checked or split until the form's Load runs.
        _selectedIds = selectedIds
        _autoRun = autoRun
    End Sub

    ''' <summary>
    ''' Reverses Load's registration so ServiceRegistry no longer hands out a closed form, and saves
    ''' OptionCheckThree under the key Load reads it from.
    ''' </summary>
    Private Sub HandleClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetMainForm(Nothing)
        AppHelper.SaveCheckRegistryValue(Me.OptionCheckThree, CallerVerifier.GetString2(-1142739527))
    End Sub

    ''' <summary>
    ''' Runs on the Load event despite its name, so all of this happens before the form is first
    ''' shown.
    ''' </summary>
    Private Sub HandleShown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Me.Close does not leave this handler, so the steps below still run after a refusal
            ' here.
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ServiceRegistry.SetMainForm(Me)
            ' An empty list shows an error and closes the form. A Nothing value throws on Length
            ' and ends up in the Catch below.
            If _selectedIds.Length > 0 Then
                ' Two substrings are removed, then the text is split on commas. For example
                ' "12,15" gives two entries and a caption count of 2, while "12" gives one entry
                ' and triggers the summary load.
                _fileNames = _selectedIds.ToString.Replace(CallerVerifier.GetString2(-1144074022), String.Empty).Replace(CallerVerifier.GetString2(-1144100262), String.Empty).Split(",")
                ' The summary describes one record, so it is loaded only for a single id.
                If _fileNames.Length = 1 Then
                    Call LoadAttachmentInfo()
                End If

                ' The group caption and both button texts use the same format with the id count.
                ' The suffix is filled only when LoadAttachmentInfo ran and met its condition.
                Me.OptionsGroup.Text = String.Format(CallerVerifier.GetString2(-1144313525), CallerVerifier.GetString2(-1142739580) & _suffixText, _fileNames.Length)
                Me.SecondButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), CallerVerifier.GetString2(-1143783824) & _suffixText, _fileNames.Length)
                Me.NinthButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), CallerVerifier.GetString2(-1144101411), _fileNames.Length)
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142739637)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            Me.FirstLookUp.Tag = CallerVerifier.GetString2(-1144900569)
            GridHelper.BindLookUpFromFile(Me.FirstLookUp, Me.FirstLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144023773), String.Empty, False, 12)
            ' SecondLookUp takes FirstLookUp's tag, so both lists are bound from the same source.
            Me.SecondLookUp.Tag = Me.FirstLookUp.Tag : GridHelper.BindLookUpFromFile(Me.SecondLookUp, Me.SecondLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144023773), String.Empty, False, 12)
            Me.GetGroupLookup.Tag = CallerVerifier.GetString2(-1142573227) : GridHelper.BindLookUpFromFile(Me.GetGroupLookup, Me.GetGroupLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, False, 12)
            Me.GetGroupLookup.EditValue = 0
            ' RunBatchPayment calls this again before paying, so settings changed after Load are
            ' picked up for the run.
            DataImporter.LoadConfiguration()

            GridHelper.LoadCheckEditValue(Me.OptionCheckThree, CallerVerifier.GetString2(-1142739527))
            ' The label follows a status flag read at load time and is not updated afterwards.
            Me.GetAttachmentsLabel.Visible = InvoiceModels.Status.AD_GroupingDetails

            ' The batch button and the pay button share one tooltip.
            Me.NinthButton.SuperTip = Me.SecondButton.SuperTip

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one query text, stores it in AppHelper.LastReportPath and runs it through SqlClient
    ''' when DataAccess.IsDirty is set, or through OleDb otherwise. Both branches read the first row
    ''' into the same fields, so a change to one branch's column handling must be copied to the
    ''' other.
    ''' </summary>
    Private Sub LoadAttachmentInfo()
        Try
            Dim recordKey As Integer
            ' A non-numeric id leaves recordKey at 0, and the query is still run with that key.
            Integer.TryParse(_fileNames(0), recordKey)
            If DataAccess.IsDirty Then
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1142739232) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739266), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142739306) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739332), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1142739376) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144039520), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1142739447) & recordKey & CallerVerifier.GetString2(-1142738758) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739266), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1144066343) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739332), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142738817) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144039520), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1142738874)

                Dim sdr As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, AppHelper.LastReportPath, True)
                Try
                ' Only the first row is used. With no rows the fields keep their defaults, so
                ' _itemCount stays 0 and the label below turns red.
                If sdr.HasRows Then
                    sdr.Read()
                    _ownerName = sdr(CallerVerifier.GetString2(-1144699691))
                    _itemCount = sdr(CallerVerifier.GetString2(-1142738904))
                    _amount = AppHelper.RoundToPlaces(sdr(CallerVerifier.GetString2(-1142738893)), -1)
                    ' VB's And evaluates both column tests. The suffix is set only when the first
                    ' column equals 4 and the second is above 1.
                    If (sdr(CallerVerifier.GetString2(-1142071929)) = 4) And (sdr(CallerVerifier.GetString2(-1143869317)) > 1) Then _suffixText = CallerVerifier.GetString2(-1142738938) & sdr(CallerVerifier.GetString2(-1144899845))
                End If
                Finally
                    ' The Finally closes the reader even when a cast above throws, before the
                    ' outer Catch shows the alert.
                    sdr.Close() : sdr = Nothing
                End Try

            Else
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1142739232) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739266), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142739306) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739332), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1142739376) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144039520), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1142739447) & recordKey & CallerVerifier.GetString2(-1142738758) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739266), CallerVerifier.GetString2(-1144099316)) &
                            CallerVerifier.GetString2(-1144066343) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142739332), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142738817) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144039520), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1142738874)

                Dim sdr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, AppHelper.LastReportPath, True)
                Try
                If sdr.HasRows Then
                    sdr.Read()
                    _ownerName = sdr(CallerVerifier.GetString2(-1144699691))
                    _itemCount = sdr(CallerVerifier.GetString2(-1142738904))
                    _amount = AppHelper.RoundToPlaces(sdr(CallerVerifier.GetString2(-1142738893)), -1)
                    If (sdr(CallerVerifier.GetString2(-1142071929)) = 4) And (sdr(CallerVerifier.GetString2(-1143869317)) > 1) Then _suffixText = CallerVerifier.GetString2(-1142738938) & sdr(CallerVerifier.GetString2(-1144899845))
                End If
                Finally
                    ' Same cleanup as the SqlClient branch, for the OleDb reader.
                    sdr.Close() : sdr = Nothing
                End Try
            End If
            ' Zero items gives red warning text. Otherwise the label shows the count and the
            ' amount rounded to two places away from zero, so 12.345 shows as 12.35.
            If _itemCount = 0 Then
                Me.GetResultLabel.Text = CallerVerifier.GetString2(-1142738453) : Me.GetResultLabel.ForeColor = Color.Red
            Else
                Me.GetResultLabel.Text = String.Format(CallerVerifier.GetString2(-1142738518), _itemCount, Math.Round(_amount, 2, MidpointRounding.AwayFromZero))
                Me.GetResultLabel.ForeColor = Color.Blue
            End If
            Me.GetResultLabel.Visible = True

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HandleCloseClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub HandleImportXmlClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Reads three characters from index 12 as a marker. Text shorter than 15 characters
            ' throws and is reported by the Catch below.
            Dim prefix As String = Me.ThirdMemo.Text.Substring(12, 3)
            If prefix = CallerVerifier.GetString2(-1142727012) Then

                Dim valueOne As String, valueTwo As String
                ' The XML starts at the first occurrence of a marker and runs to the end of the
                ' memo. If the marker is missing, IndexOf returns -1 and Substring throws into the
                ' Catch.
                Dim startIndex As Integer = Me.ThirdMemo.Text.IndexOf(CallerVerifier.GetString2(-1142738561))
                Dim xmlText As String = Me.ThirdMemo.Text.Substring(startIndex, Me.ThirdMemo.Text.Length - startIndex)

                Dim doc As XmlDocument = New XmlDocument()
                doc.LoadXml(xmlText)
                valueOne = doc.SelectSingleNode(CallerVerifier.GetString2(-1142727047)).InnerText
                valueTwo = doc.SelectSingleNode(CallerVerifier.GetString2(-1142727086)).InnerText
                ' The third node is optional. A missing node makes InnerText throw, the empty
                ' Catch swallows that, and the value stays empty.
                Dim valueThree As String = String.Empty : Try : valueThree = doc.SelectSingleNode(CallerVerifier.GetString2(-1144120067)).InnerText : Catch : End Try
                ' Both required values must be non-empty before anything is written. Otherwise
                ' only an alert is shown.
                If valueTwo.Length > 0 And valueOne.Length > 0 Then

                    Dim rowsAffected As Integer
                    ' The statement text is stored in DataAccess.ControlTypeName and passed to
                    ' DataAccess2 to run.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144061604) & AppHelper.EscapeQuotes(valueTwo) & CallerVerifier.GetString2(-1144099657) & AppHelper.EscapeQuotes(valueOne) & CallerVerifier.GetString2(-1144027490) & AppHelper.EscapeQuotes(valueThree) &
                                  CallerVerifier.GetString2(-1144064406) & _recordId
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, rowsAffected, 30)

                Else : GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142738613), 10000)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HandleViewClick(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.BindNoteColumn(Me.MainGrid, Me.MainGridView, False)
    End Sub
    Private Sub HandleExportClick(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.ExportGridToFile(Me.MainGridView, Me.MainProgressBar, Nothing, False, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Any failure, including one from the save dialog or the export, ends the handler silently.
    ''' </summary>
    Private Sub HandleExportXlsClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim fileName As String = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1144150859), String.Empty)
            Me.MainGridView.ExportToXls(fileName)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The handler shown for FourthButton's click. Because RunBatchPayment calls
    ''' Application.DoEvents between records, this runs mid-batch and the loop then compares the new
    ''' text. RunBatchPayment's Finally later restores the text and hides the button.
    ''' </summary>
    Private Sub HandleResetLabelClick(ByVal sender As Object, ByVal e As EventArgs) Handles FourthButton.Click
        Me.FourthButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485))
        Me.FourthButton.Visible = False
    End Sub

    Private Sub HandleBrowseClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.FileOpenDialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1142738204))
            ' Starts in the last folder saved under this settings value, or in the default given
            ' as the second argument.
            Me.FileOpenDialog.InitialDirectory = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144055187), CallerVerifier.GetString2(-1144055172))
            Me.FileOpenDialog.Filter = CallerVerifier.GetString2(-1144055222)
            ' FilterIndex is 1-based, so the second entry of the filter string is preselected.
            Me.FileOpenDialog.FilterIndex = 2

            If Me.FileOpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.PathTextBox.Text = Me.FileOpenDialog.FileName
                Me.SecondMemo.Text = DataImporter.ReadFileWithCodePage(Me.PathTextBox.Text, CallerVerifier.GetString2(-1144055260))
                ' Saves the chosen file's folder so the next browse starts there.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144055187), IO.Path.GetDirectoryName(Me.PathTextBox.Text))
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Alt+Shift+M, Alt+Shift+S and Alt+Shift+E each trigger one action. VB's And evaluates
            ' all three key tests.
            If e.KeyCode = Keys.M And e.Alt And e.Shift Then
                If XtraMessageBox.Show(CallerVerifier.GetString2(-1142738269), CallerVerifier.GetString2(-1144075163), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' One script is built by appending _selectedIds unchanged, and it runs only
                    ' after a Yes answer.
                    Dim scripts As New List(Of String) : scripts.Add(CallerVerifier.GetString2(-1142737940) & _selectedIds & String.Empty)
                    If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then : GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142738056), 5000)
                    End If : End If

            ElseIf e.KeyCode = Keys.S And e.Alt And e.Shift Then
                If XtraMessageBox.Show(CallerVerifier.GetString2(-1142738113), CallerVerifier.GetString2(-1144000038), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' InputBox returns an empty string for both Cancel and a blank entry, so
                    ' either one stops the update.
                    Dim answer As String = InputBox(CallerVerifier.GetString2(-1142737854), CallerVerifier.GetString2(-1142737909), String.Empty, 300, 300)
                    If answer = String.Empty Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142737432), 5000) : Exit Sub
                    ' The same escaped answer is placed into the statement twice, followed by
                    ' _selectedIds.
                    Dim updates As New List(Of String) : updates.Add(CallerVerifier.GetString2(-1144061604) & AppHelper.EscapeQuotes(answer) & CallerVerifier.GetString2(-1144099657) & AppHelper.EscapeQuotes(answer) & CallerVerifier.GetString2(-1142737451) & _selectedIds & String.Empty)
                    If DataAccess2.RunScriptsWithProgressAndSql(Me, updates, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then : GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144884941), 5000)
                    End If
                End If

            ElseIf e.KeyCode = Keys.E And e.Alt And e.Shift Then
                ' Alt+Shift+E sends the memos by reusing the submit handler with Nothing
                ' arguments, which it does not read.
                Call HandleSubmitClick(Nothing, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144508128) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HandlePreviewClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataImporter.LoadFilteredDataSetAsync(Me.SecondMemo.Text, True, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144508128) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HandleInfoClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview query is built by placing _selectedIds between two fixed strings.
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1143391950) & _selectedIds & CallerVerifier.GetString2(-1144100262), False, False, False, False, True)
    End Sub

    Private Sub HandleSubmitClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' At least FirstMemo or ThirdMemo must have text. FourthMemo alone is not enough to
            ' send.
            If Me.FirstMemo.Text.Length = 0 And Me.ThirdMemo.Text.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144142113), 10000)
                Exit Sub
            End If

            Dim folder As String = AppHelper.GetOrCreateFolder()
            Dim attachments As String = String.Empty
            Dim filePath As String
            ' The license serial goes into each file name, the subject and the message, so files
            ' from different installations get different names.
            Dim serial As String = LicenseManager.ReadLicenseSerial()

            ' Up to three memos are written to the folder in the order FirstMemo, FourthMemo,
            ' ThirdMemo. Each path is added to the attachment list with the shared separator, and
            ' an empty path skips that file.
            If Me.FirstMemo.Text.Length > 0 Then
                filePath = AppHelper.CombinePathSegments(folder, CallerVerifier.GetString2(-1142737474) & serial & CallerVerifier.GetString2(-1144109581))
                If filePath.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(filePath, Me.FirstMemo.Text, CallerVerifier.GetString2(-1144098366))
                    attachments = filePath
                End If
            End If

            If Me.FourthMemo.Text.Length > 0 Then
                filePath = AppHelper.CombinePathSegments(folder, CallerVerifier.GetString2(-1142737522) & serial & CallerVerifier.GetString2(-1144109581))
                If filePath.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(filePath, Me.FourthMemo.Text, CallerVerifier.GetString2(-1144098366))
                    If attachments.Length > 0 Then attachments = attachments & CallerVerifier.GetString2(-1144028248) & filePath Else attachments = filePath
                End If
            End If

            If Me.ThirdMemo.Text.Length > 0 Then
                filePath = AppHelper.CombinePathSegments(folder, CallerVerifier.GetString2(-1142737507) & serial & CallerVerifier.GetString2(-1144109581))
                If filePath.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(filePath, Me.ThirdMemo.Text, CallerVerifier.GetString2(-1144098366))
                    If attachments.Length > 0 Then attachments = attachments & CallerVerifier.GetString2(-1144028248) & filePath Else attachments = filePath
                End If
            End If

            ' Cancel returns an empty note, and the mail is still sent with an empty note.
            Dim note As String = InputBox(CallerVerifier.GetString2(-1144165289), CallerVerifier.GetString2(-1144165350), String.Empty, 300, 300)
            ' The serial and note form one text, stored in DataAccess.ControlTypeName and passed
            ' as three of the mail arguments.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142737567) & serial & CallerVerifier.GetString2(-1144108132) & note
            MailSender.SendMail(String.Empty, String.Empty, CallerVerifier.GetString2(-1144172394), String.Empty, String.Empty, CallerVerifier.GetString2(-1142737246) & serial, DataAccess.ControlTypeName, DataAccess.ControlTypeName, DataAccess.ControlTypeName, True, attachments, 0, True, True, False, Nothing)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076684) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The handler names say clear, but these open the memo editor on ThirdMemo, FirstMemo and
    ''' FourthMemo in turn.
    ''' </summary>
    Private Sub HandleClearAttachmentsClick(ByVal sender As Object, ByVal e As EventArgs)
        FormLauncher.ShowMemoEditor(Me.ThirdMemo)
    End Sub
    Private Sub HandleClearFilesClick(ByVal sender As Object, ByVal e As EventArgs)
        FormLauncher.ShowMemoEditor(Me.FirstMemo)
    End Sub
    Private Sub HandleHelpClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Only calls MainMenuHelper.SaveConfiguration.
        MainMenuHelper.SaveConfiguration()
    End Sub
    Private Sub HandleClearNotesClick(ByVal sender As Object, ByVal e As EventArgs)
        FormLauncher.ShowMemoEditor(Me.FourthMemo)
    End Sub

    ''' <summary>
    ''' Any failure while opening the folder is ignored.
    ''' </summary>
    Private Sub HandleOpenFolderClick(sender As Object, e As EventArgs)
        Try
            AppHelper.OpenDirectoryPath(AppHelper.GetOrCreateFolder())
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Both handlers pass the current text to a file browser and replace it with the returned
    ''' value.
    ''' </summary>
    Private Sub HandleNormalizeTextOneChanged(sender As Object, e As EventArgs)
        Me.FourthTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), Me.FourthTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub
    Private Sub HandleNormalizeTextTwoChanged(sender As Object, e As EventArgs)
        Me.ThirdTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144010948), Me.ThirdTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Starts a process with a stored string. Errors are not caught here.
    ''' </summary>
    Private Sub HandleOpenWebsiteClick(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start(CallerVerifier.GetString2(-1142037820))
    End Sub
    ''' <summary>
    ''' OptionCheckSix is visible only while OptionCheckOne is checked. RunBatchPayment still passes
    ''' its value when it is hidden.
    ''' </summary>
    Private Sub HandleToggleVisibilityChanged(sender As Object, e As EventArgs) Handles OptionCheckOne.CheckedChanged
        Me.OptionCheckSix.Visible = Me.OptionCheckOne.Checked
    End Sub

    ''' <summary>
    ''' Opens the document only when exactly one id was given. If _fileNames is still Nothing, the
    ''' resulting exception ends the handler silently.
    ''' </summary>
    Private Sub HandleOpenSingleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GetOpenButton.Click
        Try
            If _fileNames.Length = 1 Then
                FileUtilities.OpenDocument(_fileNames(0), String.Empty, True)
            End If
        Catch
            Exit Sub
        End Try
    End Sub
End Class
