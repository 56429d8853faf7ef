' Drives a date-range reporting window. The user picks a start and an end day, and each report
' button builds a text from those dates and other settings, stores it in the shared
' DataAccess.ControlTypeName, and opens a grid window owned by this form. The print button
' rebuilds the same texts in turn and fills one DataTable per text into a single DataSet. It
' writes that DataSet and its schema to a folder taken from the settings key, then either previews
' it through a report layout or exports it to PDF and hands the file to MailSender. Two text boxes
' are loaded from the settings key on Load and written back on FormClosed. The export check box
' sets the print button's look and decides which of the two print paths runs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Microsoft.Win32
Imports System.IO

''' <summary>
''' Every report handler reads StartDateEdit and EndDateEdit when clicked, so the range in effect is
''' whatever the edits show at that moment.
''' </summary>
Public NotInheritable Class MainForm12

  Public Sub New()
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
  End Sub


  ''' <summary>
  ''' Shows the same caption and the same number 236 that the Load check reports, but with an
  ''' information icon and no other effect. As a form-level KeyDown handler, it sees keys pressed
  ''' while a child control has focus only if KeyPreview is enabled on the form.
  ''' </summary>
  Private Sub MainForm12_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.F9 Then
      XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 236, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End If
  End Sub

  ''' <summary>
  ''' Runs two gating checks, sets the title, restores the two text boxes saved by FormClosed and
  ''' resets both dates. TranslateForm sits in Finally, so the form is translated whether setup
  ''' succeeds or fails into the Catch.
  ''' </summary>
  Private Sub MainForm12_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    Try

      ' The number 236 passed here is also appended to the failure message and to the F9 message,
      ' so all three must change together. The splash form is closed first so the message box is
      ' not left behind it.
      If Not MainMenuHelper.IsFeatureAllowed(236, CallerVerifier.GetString2(-1144247508)) Then
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 236 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
      End If


      ' Both parts are evaluated because And, unlike AndAlso, does not short-circuit. CodeChars(7)
      ' is therefore read even when SentinelValue differs, and any exception from that read lands
      ' in the Catch below.
      If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
      End If

      Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144022886))
      ' Both values are read under the same names FormClosed writes, with String.Empty as the
      ' default, so on first use both boxes are empty. An empty OutputFolderEdit later makes
      ' printing use BandedReport, and an empty FileNameEdit stops the export path.
      FileNameEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143035076), String.Empty))
      OutputFolderEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143035137), String.Empty))
      ' Today has a midnight time part, so the initial range is a single day with both edits
      ' holding the same value.
      StartDateEdit.DateTime = Today
      EndDateEdit.DateTime = Today


    Catch ex As Exception
      XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Try
  End Sub

  ''' <summary>
  ''' Stepping goes through .Date, so any time part is dropped. A value of 14:30 on one day becomes
  ''' midnight of the day before, matching the midnight values set at Load.
  ''' </summary>
  Private Sub PreviousStartDayButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviousStartDayButton.Click

    StartDateEdit.DateTime = StartDateEdit.DateTime.Date.AddDays(-1)

  End Sub


  ''' <summary>
  ''' One day forward, also from midnight. AddDays rolls over month and year ends, so the last day
  ''' of a month steps to the first day of the next.
  ''' </summary>
  Private Sub NextStartDayButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NextStartDayButton.Click

    StartDateEdit.DateTime = StartDateEdit.DateTime.Date.AddDays(+1)

  End Sub


  ''' <summary>
  ''' Hands the edit's current text and the edit itself to AppHelper.OpenEditorForm, so whatever
  ''' that editor produces can go back into StartDateEdit. The end-date button mirrors this for
  ''' EndDateEdit.
  ''' </summary>
  Private Sub ValidateStartDateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ValidateStartDateButton.Click

    AppHelper.OpenEditorForm(Nothing, StartDateEdit.Text, False, Nothing, True, True, 0, False, StartDateEdit)

  End Sub

  Private Sub ValidateEndDateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ValidateEndDateButton.Click

    AppHelper.OpenEditorForm(Nothing, EndDateEdit.Text, False, Nothing, True, True, 0, False, EndDateEdit)

  End Sub

  ''' <summary>
  ''' The grid buttons share one pattern. Each builds a text from fixed pieces, names from
  ''' DataAccess.BuildQualifiedPath, both dates passed through AppHelper.FormatQuotedDate, and
  ''' DataAccess.ExportFolderName. It stores the text in DataAccess.ControlTypeName, then opens a
  ''' DataGridForm17 with it. Any exception, including one from the grid's constructor, is shown as
  ''' a ten-second alert instead of escaping the handler.
  ''' </summary>
  Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportButton.Click

    Try

      ' The dates appear twice, in two halves that are each joined to two qualified names, so both
      ' halves cover the same range. PrintReportButton_Click rebuilds this exact text for one of
      ' its tables, so change both together or the printed report and this grid will disagree.
      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143033878) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033728) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033735) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143033235) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144129049) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143032663) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143032567)
      ' A new grid is created only when ActivateOwnedForm returns False. Every DataGridForm17
      ' button on this form passes the same name here, so while the call returns True for it, none
      ' of them opens another grid. ControlTypeName has been overwritten all the same.
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then
        ' The title is a fixed piece followed by the raw edit texts rather than the formatted
        ' dates, so it shows the dates as the user typed or picked them. The last argument is a
        ' list of column names: this report passes one, while the detail and summary reports pass
        ' four.
        Dim yy As DataGridForm17 = New DataGridForm17(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143031865) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143031957), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing, New List(Of String) From {CallerVerifier.GetString2(-1144028391)})
        ' Owned forms are minimized and closed together with their owner, so closing this window
        ' also closes every grid it opened.
        Me.AddOwnedForm(yy)
        yy.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try

  End Sub

  ''' <summary>
  ''' Same midnight-based step as for the start date, applied to the end date.
  ''' </summary>
  Private Sub PreviousEndDayButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviousEndDayButton.Click

    EndDateEdit.DateTime = EndDateEdit.DateTime.Date.AddDays(-1)

  End Sub

  ''' <summary>
  ''' One day forward from midnight of the current end date.
  ''' </summary>
  Private Sub NextEndDayButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NextEndDayButton.Click

    EndDateEdit.DateTime = EndDateEdit.DateTime.Date.AddDays(+1)

  End Sub

  ''' <summary>
  ''' Builds a text that PrintReportButton_Click also uses for one of its tables. Unlike the export
  ''' text, the dates appear once, after all four qualified names.
  ''' </summary>
  Private Sub DetailReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailReportButton.Click

    Try

      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143031938) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033728) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143031801) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144129049) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143031778) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143031219)
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then
        ' Passes four column names. The first three are the same ones the share, table and chart
        ' grids receive.
        Dim yy As DataGridForm17 = New DataGridForm17(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143030911) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143030922), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing, New List(Of String) From {CallerVerifier.GetString2(-1144099913), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144099987), CallerVerifier.GetString2(-1144028391)})
        Me.AddOwnedForm(yy)
        yy.Show()
      End If

    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Uses the same four qualified names as the detail report but different pieces between them. The
  ''' print handler rebuilds this exact text for its third table.
  ''' </summary>
  Private Sub SummaryReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SummaryReportButton.Click

    Try

      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143030996) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030273) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030325) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030335) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030305) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143030251)
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then
        Dim yy As DataGridForm17 = New DataGridForm17(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143029889) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143029926), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing, New List(Of String) From {CallerVerifier.GetString2(-1144099913), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144099987), CallerVerifier.GetString2(-1144028391)})
        Me.AddOwnedForm(yy)
        yy.Show()
      End If


    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Like the export text, the range appears in two halves. Here the first pair of dates follows
  ''' only the first two qualified names, and the second pair follows the other two.
  ''' </summary>
  Private Sub ListReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListReportButton.Click

    Try

      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143029968) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033728) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143031778) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143045703) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144129049) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143045172) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143045072)
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then
        Dim yy As DataGridForm17 = New DataGridForm17(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143044440) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143044489), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing, New List(Of String) From {CallerVerifier.GetString2(-1144028391)})
        Me.AddOwnedForm(yy)
        yy.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

  ''' <summary>
  ''' This is the shortest text: only the two dates and ExportFolderName, with no qualified names.
  ''' The grid gets smaller size arguments and a two-entry column list, the same list the period
  ''' report uses.
  ''' </summary>
  Private Sub OverviewReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OverviewReportButton.Click

    Try

      ' Identical to the first table built by PrintReportButton_Click.
      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143044514) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143043589) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143043710)
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then
        Dim yy As DataGridForm17 = New DataGridForm17(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143043814) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 900, 600, CallerVerifier.GetString2(-1143043383), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing, New List(Of String) From {CallerVerifier.GetString2(-1143043415), CallerVerifier.GetString2(-1143043444)})
        Me.AddOwnedForm(yy)
        yy.Show()
      End If


    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the entry editor with 1 and the id of ProcessingState.PrimaryRecord as it stands at
  ''' click time. DecreaseButton passes -1 with the same id and checks the same owned-form name, so
  ''' while ActivateOwnedForm returns True for that name, neither button opens another editor.
  ''' </summary>
  Private Sub IncreaseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IncreaseButton.Click

    If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143043475)) = False) Then
      Dim yy As EntryEditorForm = New EntryEditorForm(1, ProcessingState.PrimaryRecord.Id)
      Me.AddOwnedForm(yy)
      yy.Show()
    End If
  End Sub

  Private Sub DecreaseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DecreaseButton.Click

    If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143043475)) = False) Then
      Dim yy As EntryEditorForm = New EntryEditorForm(-1, ProcessingState.PrimaryRecord.Id)
      Me.AddOwnedForm(yy)
      yy.Show()
    End If

  End Sub

  ''' <summary>
  ''' Opens a GridViewForm2 under its own owned-form name, so it can be open alongside a
  ''' DataGridForm17. Its text places a different separator between the two dates than the other
  ''' reports use, and the print DataSet does not include it.
  ''' </summary>
  Private Sub VisitReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VisitReportButton.Click

    Try

      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143043471) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143043323) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143042824)
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143042895)) = True) Then
        Dim yy As GridViewForm2 = New GridViewForm2(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143042916) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143043005), String.Empty, True, True, True, True, True, True, True, True, True)
        Me.AddOwnedForm(yy)
        yy.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

    End Try
  End Sub

  Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click

    Me.Close()

  End Sub


  ''' <summary>
  ''' Gathers every report into one DataSet and turns it into a report. The button is disabled and a
  ''' wait form is shown for the whole run. Finally undoes both even on the early Return statements,
  ''' because a Return inside Try still runs Finally.
  ''' </summary>
  Private Sub PrintReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintReportButton.Click

    Try

      PrintReportButton.Enabled = False
      DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

      Dim dt As DataTable
      Dim myDataSet As New DataSet
      ' Each step below overwrites ControlTypeName, so after this handler the shared field holds
      ' whichever text was set last, not the text of any open grid.
      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143044514) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143043589) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143043710)

      ' Each table is copied before it is added because a DataTable can belong to only one
      ' DataSet, and Add throws if it already has one. Add also throws on a duplicate table name,
      ' and the second argument differs in every FillDataTable call here.
      dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144355573))
      myDataSet.Tables.Add(dt.Copy)


      ' This is the same format text the period grid uses, filled with the start date, end date
      ' and ExportFolderName in that argument order.
      DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143043027), AppHelper.FormatQuotedDate(StartDateEdit.Text), AppHelper.FormatQuotedDate(EndDateEdit.Text), DataAccess.ExportFolderName)
      dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143041800))
      myDataSet.Tables.Add(dt.Copy)


      ' Summary-report text, identical to SummaryReportButton_Click.
      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143030996) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030273) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030325) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030335) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143030305) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143030251)
      dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143041841))
      myDataSet.Tables.Add(dt.Copy)

      ' This table has no matching grid button. It comes only from this format text with the same
      ' three arguments.
      DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143041830), AppHelper.FormatQuotedDate(StartDateEdit.Text), AppHelper.FormatQuotedDate(EndDateEdit.Text), DataAccess.ExportFolderName)
      dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143040816))
      myDataSet.Tables.Add(dt.Copy)

      ' Detail-report text, then the export text and the list text. Together with the overview and
      ' period tables, this gives seven query-based tables.
      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143031938) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033728) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143031801) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144129049) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143031778) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143031219)
      dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143040837))
      myDataSet.Tables.Add(dt.Copy)

      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143033878) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033728) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033735) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143033235) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144129049) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143032663) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143032567)
      dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143040843))
      myDataSet.Tables.Add(dt.Copy)

      DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143029968) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033688), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143033728) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033697), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143031778) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143045703) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143033071), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144129049) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143032625), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143045172) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143033148) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1143033155) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143045072)
      dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143040892))

      myDataSet.Tables.Add(dt.Copy)
      ' The eighth table comes from ReportContext.BuildSettingsSummary. It is the one the report
      ' binds to as its DataMember below.
      myDataSet.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

      Dim report4 As XtraReport
      Dim fullFilename As String

      ' This one folder holds the schema, the XML data and the PDF. If the setting is missing, the
      ' value is String.Empty and every path is combined onto an empty folder.
      Dim CartellaXml As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty))

      ' Schema and data are written on every run, before preview or export, so a failure while
      ' writing them aborts the whole print through the outer Catch.
      myDataSet.WriteXmlSchema(AppHelper.CombinePathSegments(CartellaXml, CallerVerifier.GetString2(-1143040913)))

      AppHelper.SaveDataSetAsXml(myDataSet, AppHelper.CombinePathSegments(CartellaXml, CallerVerifier.GetString2(-1143040910)), False)

      report4 = New XtraReport

      ' A non-empty OutputFolderEdit is treated as a report layout file, the one
      ' BrowseLayoutButton picks. Otherwise the built-in BandedReport is used.
      If (OutputFolderEdit.Text.Length > 0) Then

        report4 = GridHelper.LoadReportLayout(OutputFolderEdit.Text, False)
      Else

        report4 = New BandedReport
      End If

      ' If the layout loader returns Nothing, nothing is previewed or exported and no message is
      ' shown. The Finally block still restores the button.
      If (Not report4 Is Nothing) Then
        ' Parameters are looked up by name, so a custom layout needs both names for the dates to
        ' reach it. The values carry the edits' time part, which is midnight after stepping.
        report4.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.DateTime
        report4.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.DateTime
        report4.DataSource = myDataSet
        ' The whole DataSet is the DataSource, and DataMember selects the settings-summary table
        ' as the report's main table.
        report4.DataMember = myDataSet.Tables(CallerVerifier.GetString2(-1144106252)).TableName

        ' Unchecked means preview only: no file is written apart from the XML and schema above,
        ' and no mail is sent.
        If (ExportCheckBox.Checked = False) Then

          DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report4)
        Else
          ' An empty FileNameEdit stops the export here, before any PDF is written. The same text
          ' is later passed to MailSender.SendMail.
          If (FileNameEdit.Text.Length = 0) Then
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143040955), 10000)
            Return

          End If
          AppHelper.EnsureDataFolder(True)

          ' The name stem is today's long date followed by the time-of-day text with one fixed
          ' substring removed. Two exports in one day therefore differ by time, while two with the
          ' same time text produce the same name, and the older file is replaced below.
          Dim reportName As String = AppHelper.GetTodayLongDate() & AppHelper.GetTimeOfDayText().Replace(CallerVerifier.GetString2(-1144069676), String.Empty)

          fullFilename = AppHelper.CombinePathSegments(CartellaXml, CallerVerifier.GetString2(-1143041002) & reportName & CallerVerifier.GetString2(-1144006067))

          ' Deletion errors are ignored. If the file remains or is locked, ExportToPdf below fails
          ' and its Catch reports the error.
          If (File.Exists(fullFilename)) Then

            Try
              AppHost.FileSystemHelper.FileSystem.DeleteFile(fullFilename)

            Catch
            End Try
          End If

          Try
            ' The wait form is closed before exporting, so it is not on screen during export,
            ' mailing or their alerts. Finally calls CloseForm again.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            report4.ExportToPdf(fullFilename)

          Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144139643) & ex.Message.ToString, 10000)
            ' After a failed export no mail is attempted. Return still runs the outer Finally.
            Return
          End Try

          Try
            ' A fixed piece followed by the current date-time text. The same value plus a suffix
            ' is stored in AppHelper.LastReportPath, which is passed three times to SendMail along
            ' with the PDF path.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143040515) & AppHelper.GetNowDateTimeText()
            AppHelper.LastReportPath = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143040545)

            MailSender.SendMail(String.Empty, String.Empty, FileNameEdit.Text, String.Empty, String.Empty, DataAccess.ControlTypeName, AppHelper.LastReportPath, AppHelper.LastReportPath, AppHelper.LastReportPath, True, fullFilename, 0, True, True, True, Nothing)

          Catch ex As Exception

            ' A mail failure gets its own prefix, separate from an export failure. The PDF stays
            ' on disk either way.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076684) & ex.Message.ToString, 10000)
          End Try
        End If
      End If


    Catch ex As Exception

      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

    Finally
      DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
      PrintReportButton.Enabled = True
    End Try
  End Sub

  ''' <summary>
  ''' Uses the same format text and arguments as the second table of the print DataSet, and the same
  ''' two-entry column list as the overview grid.
  ''' </summary>
  Private Sub PeriodReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PeriodReportButton.Click

    Try

      DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143043027), AppHelper.FormatQuotedDate(StartDateEdit.Text), AppHelper.FormatQuotedDate(EndDateEdit.Text), DataAccess.ExportFolderName)
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then
        Dim yy As DataGridForm17 = New DataGridForm17(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143040648) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 900, 600, CallerVerifier.GetString2(-1143040713), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing, New List(Of String) From {CallerVerifier.GetString2(-1143043415), CallerVerifier.GetString2(-1143043444)})
        Me.AddOwnedForm(yy)
        yy.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub


  ''' <summary>
  ''' Changes only the button's label and image. The checked state is read again at print time to
  ''' choose between preview and PDF export.
  ''' </summary>
  Private Sub ExportCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ExportCheckBox.CheckedChanged

    If ExportCheckBox.Checked = True Then

      PrintReportButton.Text = CallerVerifier.GetString2(-1144181396)

      PrintReportButton.ImageOptions.Image = ImageResources.BitmapResource029()

    Else

      PrintReportButton.Text = CallerVerifier.GetString2(-1144202078)

      PrintReportButton.ImageOptions.Image = ImageResources.LoadBitmap061()

    End If

  End Sub


  ''' <summary>
  ''' Saves both text boxes under the names Load reads, so they are restored the next time the form
  ''' opens. Empty text is stored as an empty string, which Load treats like a missing value.
  ''' </summary>
  Private Sub MainForm12_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143035076), FileNameEdit.Text, RegistryValueKind.String)


    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143035137), OutputFolderEdit.Text, RegistryValueKind.String)


  End Sub


  ''' <summary>
  ''' Passes the current OutputFolderEdit text as the starting value and puts the result back in the
  ''' box. PrintReportButton_Click loads this path as a report layout.
  ''' </summary>
  Private Sub BrowseLayoutButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseLayoutButton.Click

    OutputFolderEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), OutputFolderEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)

  End Sub

  ''' <summary>
  ''' Errors are swallowed without any message. Finally still closes the wait form shown first, and
  ''' PageSetupForm opens only when ActivateOwnedForm returns False for its name.
  ''' </summary>
  Private Sub AboutButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutButton.Click

    Try
      DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144937172)) = True) Then
        Dim yy As PageSetupForm = New PageSetupForm(String.Empty, String.Empty)
        Me.AddOwnedForm(yy)

        yy.Show()
      End If
    Catch
    Finally

      DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
    End Try
  End Sub

  ''' <summary>
  ''' Fetches a table and hands the table itself to the grid instead of a text. If the result is
  ''' Nothing or has no rows, a ten-second alert is shown and nothing opens.
  ''' </summary>
  Private Sub ShareReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShareReportButton.Click

    Try

      DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143040749), DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840938), CallerVerifier.GetString2(-1143039996)), AppHelper.FormatQuotedDate(StartDateEdit.Text), AppHelper.FormatQuotedDate(EndDateEdit.Text), DataAccess.ExportFolderName)
      Dim topLotti = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144031639))

      If (topLotti Is Nothing OrElse topLotti.Rows.Count = 0) Then

        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143039517), 10000)
        Return
      End If
      ' Setting PrimaryKey throws if the chosen column holds duplicate or null values, which sends
      ' control to the Catch before any grid opens.
      topLotti.PrimaryKey = New DataColumn() {topLotti.Columns(CallerVerifier.GetString2(-1144231946))}


      ' Receives two column names plus 5 and 6. The Table and Chart buttons call it with identical
      ' arguments and differ only in the format text, the qualified name and the key column.
      GridHelper.ComputeSharePercentages(topLotti, CallerVerifier.GetString2(-1144099987), CallerVerifier.GetString2(-1144880197), 5, 6)


      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then


        ' The text argument is empty and the filled table is passed instead, so the grid shows
        ' topLotti together with the column just computed.
        Dim yy As DataGridForm17 = New DataGridForm17(String.Empty, CallerVerifier.GetString2(-1143039614) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143039661), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, topLotti, New List(Of String) From {CallerVerifier.GetString2(-1144099913), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144099987)})
        Me.AddOwnedForm(yy)
        yy.Show()

        ' Styling goes through ServiceRegistry.GetDataGridForm17 after Show. The second column
        ' given to ComputeSharePercentages is tinted light blue, and its summary is formatted with
        ' 2 as the last argument.
        ServiceRegistry.GetDataGridForm17().MainView.Columns(CallerVerifier.GetString2(-1144880197)).AppearanceCell.BackColor = Color.LightBlue


        GridHelper.SetColumnSummaryFormat(ServiceRegistry.GetDataGridForm17().MainView, CallerVerifier.GetString2(-1144880197), String.Empty, 2)
      End If

    Catch ex As Exception

      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Same flow as the share button, with a different format text and qualified name, and a
  ''' different primary-key column.
  ''' </summary>
  Private Sub TableButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TableButton.Click


    Try

      DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143039729), DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840483), CallerVerifier.GetString2(-1143039996)), AppHelper.FormatQuotedDate(StartDateEdit.Text), AppHelper.FormatQuotedDate(EndDateEdit.Text), DataAccess.ExportFolderName)
      Dim topLotti = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144031639))


      If (topLotti Is Nothing OrElse topLotti.Rows.Count = 0) Then

        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143039517), 10000)
        Return
      End If
      ' This key column differs from the share button's, so its values must be unique and non-null
      ' in this result or the Catch alert is shown.
      topLotti.PrimaryKey = New DataColumn() {topLotti.Columns(CallerVerifier.GetString2(-1144881074))}

      GridHelper.ComputeSharePercentages(topLotti, CallerVerifier.GetString2(-1144099987), CallerVerifier.GetString2(-1144880197), 5, 6)


      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then


        Dim yy As DataGridForm17 = New DataGridForm17(String.Empty, CallerVerifier.GetString2(-1143038485) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143039661), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, topLotti, New List(Of String) From {CallerVerifier.GetString2(-1144099913), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144099987)})
        Me.AddOwnedForm(yy)
        yy.Show()


        ServiceRegistry.GetDataGridForm17().MainView.Columns(CallerVerifier.GetString2(-1144880197)).AppearanceCell.BackColor = Color.LightBlue
        GridHelper.SetColumnSummaryFormat(ServiceRegistry.GetDataGridForm17().MainView, CallerVerifier.GetString2(-1144880197), String.Empty, 2)
      End If

    Catch ex As Exception

      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub


  ''' <summary>
  ''' Same flow again, with its own format text, qualified name, key column and title piece. It
  ''' reuses the share grid's caption argument and column list.
  ''' </summary>
  Private Sub ChartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChartButton.Click

    Try

      DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143038532), DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840522), CallerVerifier.GetString2(-1143039996)), AppHelper.FormatQuotedDate(StartDateEdit.Text), AppHelper.FormatQuotedDate(EndDateEdit.Text), DataAccess.ExportFolderName)
      Dim topLotti = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144031639))


      If (topLotti Is Nothing OrElse topLotti.Rows.Count = 0) Then

        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143039517), 10000)
        Return
      End If

      ' Key column specific to this query. The duplicate and null rule from the share button
      ' applies here as well.
      topLotti.PrimaryKey = New DataColumn() {topLotti.Columns(CallerVerifier.GetString2(-1142988656))}


      GridHelper.ComputeSharePercentages(topLotti, CallerVerifier.GetString2(-1144099987), CallerVerifier.GetString2(-1144880197), 5, 6)


      If (Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143031815)) = True) Then


        Dim yy As DataGridForm17 = New DataGridForm17(String.Empty, CallerVerifier.GetString2(-1142988683) & StartDateEdit.Text & CallerVerifier.GetString2(-1143031932) & EndDateEdit.Text, 1024, 728, CallerVerifier.GetString2(-1143039661), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, topLotti, New List(Of String) From {CallerVerifier.GetString2(-1144099913), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144099987)})
        Me.AddOwnedForm(yy)
        yy.Show()


        ' Same tint and summary format as the other two buttons, so the computed column looks
        ' alike in all three grids.
        ServiceRegistry.GetDataGridForm17().MainView.Columns(CallerVerifier.GetString2(-1144880197)).AppearanceCell.BackColor = Color.LightBlue

        GridHelper.SetColumnSummaryFormat(ServiceRegistry.GetDataGridForm17().MainView, CallerVerifier.GetString2(-1144880197), String.Empty, 2)
      End If

    Catch ex As Exception

      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

End Class
