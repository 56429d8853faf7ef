' A DevExpress form that builds ordered batches of statement strings from database rows, logs each
' step into a grid, and then runs each batch in one call. The export handler reads about twenty
' result sets in a fixed order and appends the generated statements to the shared listLog. Along
' the way it assigns depth levels to a parent/child tree so parents are emitted before deeper
' children. The maintenance handlers each clear listLog, fill dtMse from DataAccess2, build
' statements and pass them to RunBatchInTransaction. The browse handler downloads files listed in
' two result sets. Cancellation works by polling CancelButton's caption after
' Application.DoEvents.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.IO

Public Class DataExchangeForm
    ''' <summary>
    ''' Read only by DownloadButton_Click and SelectButton_Click. When it is empty they show a
    ''' warning but still go on to their confirmation prompt.
    ''' </summary>
    Dim PathDocStore As String = String.Empty
    Dim dirPathDocNatura() As String
    ''' <summary>
    ''' Scratch text shared by every handler. It holds the query about to be filled, and inside the
    ''' tree loops it briefly holds a generated statement before that statement is added to listLog.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' Ordered list of statements for the current batch, shared by all handlers. Each batch handler
    ''' clears it first, so it only ever holds the latest run. Entries run in insertion order, so
    ''' the order of the Add calls decides the order of execution. ExportLogMenuItem_Click replays
    ''' it into the grid.
    ''' </summary>
    Dim listLog As New List(Of String)
    ''' <summary>
    ''' Prefix passed to BuildValueRows or BuildFilteredRows for the current step. Inside the tree
    ''' loops it is the literal start of each generated statement. It is reassigned before every
    ''' use, so no step depends on an earlier value.
    ''' </summary>
    Dim msgWhereCond As String
    Dim recProcMse As Integer = 0
    Dim recErrMse As Integer = 0
    Dim recProcDocMse As Integer = 0
    Dim recErrDocMse As Integer = 0
    Dim pId As Integer = 0
    ''' <summary>
    ''' Holds the last table loaded by a maintenance handler or by BrowseButton_Click. It is
    ''' overwritten on each load, and BrowseButton_Click replaces it between its two download
    ''' passes.
    ''' </summary>
    Dim dtMse As DataTable
    ''' <summary>
    ''' Set from DatabaseHelper.BuildRecordText(0, String.Empty) at the start of export and browse.
    ''' An empty result stops either handler before any query runs.
    ''' </summary>
    Dim connString As String

    ''' <summary>
    ''' Runs TestConnection on the same text that export and browse later use as their connection
    ''' string. The outcome comes from DatabaseHelper; only an exception reaches this handler, and
    ''' its message goes to a timed alert.
    ''' </summary>
    Private Sub ConnectButton_Click(sender As Object, e As EventArgs) Handles ConnectButton.Click
        Try
            DatabaseHelper.TestConnection(DatabaseHelper.BuildRecordText(0, String.Empty), True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entry form at most once per owner. When ActivateOwnedForm returns True an existing
    ''' window is reused. Otherwise a new EntryEditForm3 is created and registered with
    ''' AddOwnedForm, so WinForms closes and minimizes it along with this form. Any exception here
    ''' is swallowed without a message.
    ''' </summary>
    Private Sub OpenEntryForm()
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143168637)) Then
                Dim oServiceForm As New EntryEditForm3
                AddOwnedForm(oServiceForm)
                oServiceForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the form in a fixed order. Settings load first, because the two text boxes, the
    ''' missing-setting check and every later query read DatabaseHelper values. Then the three
    ''' lookups are bound. Any exception is logged to the grid and shown, and the Finally block
    ''' translates the form's captions whether or not binding succeeded.
    ''' </summary>
    Private Sub DataExchangeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DatabaseHelper.LoadSettings()
            PathEdit.Text = DatabaseHelper.DownloadFolder
            ServerNameEdit.Text = DatabaseHelper.LineSeparator

            ' An empty LineSeparator setting closes any splash form, shows an error and opens the
            ' entry form. Loading does not stop: the lookup queries below are still built with the
            ' empty value.
            If DatabaseHelper.LineSeparator = String.Empty Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079456)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                OpenEntryForm()
            End If

            ' The composed text is stored in ModeLookup.Tag and then passed back out of Tag as the
            ' source argument for BindLookUpFromFile. The lookup's data therefore depends on
            ' whatever the Tag holds at this point.
            ModeLookup.Tag = CallerVerifier.GetString2(-1144244239) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144244421)
            ' The 12 passed here and for the other two lookups is a fixed argument to the binder.
            ' ExportButton_Click later reads a column value from this lookup to compute dRate.
            GridHelper.BindLookUpFromFile(ModeLookup, CStr(ModeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242420), False, 12)

            ' TargetLookup is built the same way as ModeLookup but with an empty second argument
            ' to FormatLabelText. Its EditValue is later embedded directly into the large export
            ' query.
            TargetLookup.Tag = CallerVerifier.GetString2(-1144245501) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144245108)
            GridHelper.BindLookUpFromFile(TargetLookup, CStr(TargetLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242360), String.Empty, False, 12)

            ' DataAccess.ControlTypeName is shared state on DataAccess. It is overwritten here
            ' with a query built around LineSeparator, and that same value is then used as the
            ' query for the source lookup's table.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143107476) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143107493)
            Dim dtSource As DataTable = DatabaseHelper.FillTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143154771), DatabaseHelper.BuildRecordText(0, String.Empty))
            ' SourceLookup's EditValue filters several export queries. ExportButton_Click checks
            ' it with ValidateLookUpEdit before calling EditValue.ToString().
            GridHelper.BindLookUpTable(SourceLookup, dtSource, CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144117929), String.Empty, False, 12)

        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, DataView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Compares two tables by row count only. Both Nothing gives True, and equal counts give True
    ''' even when the contents differ. If only one table is Nothing, reading Rows throws a
    ''' NullReferenceException, which the Catch turns into False. Example: 3 rows against 3 rows
    ''' gives True; 3 rows against 4 rows gives False.
    ''' </summary>
    Private Function SameRecs(dt1 As DataTable, dt2 As DataTable) As Boolean

        Try
            If dt1 Is Nothing And dt2 Is Nothing Then
                Return True
            ElseIf dt1.Rows.Count <> dt2.Rows.Count Then
                Return False
            End If
            Return True
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Chooses which ModeLookup column the export reads its rate from, based on
    ''' MainMenuHelper.EditionName. Two editions map to their own column names. Any edition that
    ''' matches none of the three comparisons falls back to the same column as the first branch.
    ''' </summary>
    Private Function sTipoPrezzo() As String

        If MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144125052) Then
            Return CallerVerifier.GetString2(-1144099950)
        ElseIf MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144293521) Then
            Return CallerVerifier.GetString2(-1144909898)
        ElseIf MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144293512) Then
            Return CallerVerifier.GetString2(-1144909955)
        Else
            Return CallerVerifier.GetString2(-1144099950)
        End If
    End Function

    ''' <summary>
    ''' Builds and runs the full export. Guards come first, then a count and confirmation, then
    ''' about twenty fill-and-generate steps that all append to listLog. A tree pass assigns depth
    ''' levels, a path pass uses those levels, and finally one RunScriptsWithProgressAndSql call
    ''' executes everything. A failing step or a cancel returns before that call, so nothing
    ''' collected so far is executed by this handler.
    ''' </summary>
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click

        ' Disabled immediately to block a second click while the run is active. The Finally block
        ' re-enables it on every exit path, including the early Returns in the guards below.
        ExportButton.Enabled = False
        Dim dtRows As DataTable
        Dim nRec As Integer
        Dim drRow As DataRow
        Dim drParent As DataRow
        Dim dtTree As DataTable
        Dim nLevel As Integer
        Dim nParentId As Integer
        Dim drTree As DataRow
        Dim sLevels As String
        Dim dRate As Decimal
        Dim i As Integer

        Try
            Dim lstDeep As List(Of String)
            Dim sTax1 As String
            Dim sTax2 As String
            Dim sCust1 As String
            Dim sCust2 As String
            Dim nCount As Integer
            Dim oRow As Object
            Dim sDeepPrefix As String

            ' Each guard shows a message and returns. None of them touches listLog, so an earlier
            ' batch's statements are left in place until the later Clear.
            If RemoteSync.IsDisabled Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143107541), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Only LicenseLevel 1 may export. Any other value, including 0, stops here.
            If DatabaseHelper.LicenseLevel <> 1 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143107122), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' All three lookups must pass validation before any query runs. The queries below call
            ' SourceLookup.EditValue.ToString(), and the large query embeds TargetLookup and
            ' ModeLookup values.
            If Not GridHelper.ValidateLookUpEdit(SourceLookup, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143107231), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If Not GridHelper.ValidateLookUpEdit(TargetLookup, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143107324), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If Not GridHelper.ValidateLookUpEdit(ModeLookup, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143106859), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143106914)), DataView, Nothing, String.Empty, False)

            ' Counts rows with the first query. A zero count only raises a timed alert and the
            ' confirmation still appears, so an export of nothing can still go ahead.
            strSql = CallerVerifier.GetString2(-1143107003) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143164110)
            connString = DatabaseHelper.BuildRecordText(0, String.Empty)

            If connString = String.Empty Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143155260), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            nCount = DatabaseHelper.ExecuteScalarInt(strSql, connString, 30)
            If nCount = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143107040), 10000)

            ' Anything other than Yes aborts, including No, Cancel and closing the box. Button2
            ' makes No the default, so pressing Enter does not start the run.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143106591) & nCount & CallerVerifier.GetString2(-1143106800)), TranslationModule.Translate(CallerVerifier.GetString2(-1143106393)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

            GridHelper.BindNoteColumn(DataGrid, DataView, False)

            ' The bar is set to a fixed range of 0 to 15 with step 1 before the collection phase.
            ' The same control is handed to RunScriptsWithProgressAndSql at the end.
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ProgressBar.Properties.Maximum = 15
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            ' Showing the button with the running caption arms cancellation. Refresh paints it
            ' before the long synchronous work starts, because the UI only updates again at the
            ' DoEvents calls.
            CancelButton.Visible = True
            CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143091698))
            Me.Refresh()

            ' Clearing listLog makes sure statements from an earlier run of any handler are not
            ' executed again with this batch.
            listLog.Clear()
            nRec = 0

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143090181)), DataView, Nothing, String.Empty, False)
            ' DoEvents lets a pending click on CancelButton run CancelButton_Click. That handler
            ' writes the same translated caption tested here, so a match means the user cancelled.
            ' The same check repeats between groups of steps below.
            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return

            ' Every step follows the same pattern. A header entry is added to listLog, the query
            ' is built around LineSeparator, and the table is filled. BuildValueRows then turns
            ' its rows into statements using msgWhereCond, with nRec passed in. A False result
            ' logs a failure and returns; otherwise nRec is logged as the step's count.
            listLog.Add(CallerVerifier.GetString2(-1143106446))
            strSql = CallerVerifier.GetString2(-1143106478) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143107493)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143106560)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143106105), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143106131) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            ' nRec is not reset before this step or the next three. Whatever value BuildValueRows
            ' leaves in it carries into each following step's logged count until the reset after
            ' the SourceLookup-filtered step.
            listLog.Add(CallerVerifier.GetString2(-1143106166))
            strSql = CallerVerifier.GetString2(-1143106199) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143092401)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143106249)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089723), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089758) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            listLog.Add(CallerVerifier.GetString2(-1143105883))
            strSql = CallerVerifier.GetString2(-1143105895) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143090297)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143105980)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089981), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143090003) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            listLog.Add(CallerVerifier.GetString2(-1143105555))
            strSql = CallerVerifier.GetString2(-1143105592) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143105602)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143105655)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143105725), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143105708) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            listLog.Add(CallerVerifier.GetString2(-1143105732))
            ' Eight fragments are joined by LineSeparator, and the selected source id is appended
            ' at the very end. The row set therefore depends on SourceLookup's current value,
            ' which was validated above.
            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143105776) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143105336) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143105370) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143105381) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143105414) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143105443) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143105525) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143105039) & SourceLookup.EditValue.ToString()
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143105118)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089913), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089439) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            ' From here on nRec is set to zero before each step, so each logged count covers only
            ' that step.
            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143105206))
            strSql = CallerVerifier.GetString2(-1143105222) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089470)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143104769)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089647), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089201) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143104875))
            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104951) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104991) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104993) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104516) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104557) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104586) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104660) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104726) & SourceLookup.EditValue.ToString()
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143104741)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089347), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089377) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143104349))
            strSql = CallerVerifier.GetString2(-1143104365) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088904)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143104432)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089137), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088667) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return

            nRec = 0
            ' When DataAccess.IsDirty is true, one extra statement goes before this step's header
            ' and another after its rows, so the step's output is wrapped. When it is false, only
            ' the header and rows are added. Several steps below use the same wrapping.
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143104050))
            listLog.Add(CallerVerifier.GetString2(-1143085032))
            ' This query shares its opening fragments with the tree query built later. That tree
            ' query reuses several of these fragment ids, so editing one fragment affects both.
            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104069) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104101) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104130) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104188) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104218) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103766) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143103797) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103792) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143103823) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103894) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143103883) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103916) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143103990) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103496) & SourceLookup.EditValue.ToString()
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143103531)
            ' Unlike most steps, this call passes True as the last BuildValueRows argument. The
            ' same flag appears on a few other steps and on UpdateButton_Click.
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088614), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088160) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143103729))

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143316229))
            strSql = CallerVerifier.GetString2(-1143316265) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088179)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143316389)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088127), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087621) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return

            nRec = 0
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143316058))
            listLog.Add(CallerVerifier.GetString2(-1143085017))
            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143316076) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143316154) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143316174) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143315729) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143315773) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143315781) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143315861) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143315925) & SourceLookup.EditValue.ToString()
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143315943)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087231), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087264) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143315527))

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143315602))
            strSql = CallerVerifier.GetString2(-1143315629) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087290)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143315683)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103381), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103418) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            nRec = 0
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143315276))
            listLog.Add(CallerVerifier.GetString2(-1143084992))
            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143315360) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143315386) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143315400) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143315440) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143314997) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143314987) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143315061) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143315089) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143315117) & SourceLookup.EditValue.ToString()
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143315185)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103123), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103158) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143314758))

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143314795))
            strSql = CallerVerifier.GetString2(-1143314880) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103146)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143314936)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102824), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102863) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            nRec = 0
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143314517))
            listLog.Add(CallerVerifier.GetString2(-1143084552))
            strSql = CallerVerifier.GetString2(-1143314556) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102935)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143314598)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102586), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102624) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143314203))

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return

            ' No new step runs before this log line, so it repeats the nRec left by the previous
            ' step.
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102233) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            nRec = 0
            ' Builds the tree query from the same leading fragments as the earlier source-filtered
            ' step, filtered by the same SourceLookup id. It is filled into a separately named
            ' table for the level calculation.
            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143104069) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143104101) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143314219) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143103894) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103883) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143103916) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103990) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143103496) & SourceLookup.EditValue.ToString()
            dtTree = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1143314294), connString)

            ' This is the only step that checks FillTable for Nothing. The later path step needs
            ' dtTree, so it stops here instead of failing further on.
            If dtTree Is Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143314279), DataView, Nothing, String.Empty, False)
                Return
            End If

            ' A primary key on the id column lets Rows.Find look up parents below. Without it,
            ' DataRowCollection.Find throws MissingPrimaryKeyException.
            dtTree.PrimaryKey = New DataColumn() {dtTree.Columns(CallerVerifier.GetString2(-1144428399))}
            ' Adds the integer column that both passes below write each row's depth into, and that
            ' GetLevelPrefix later reads.
            DataAccess.AddIntColumn(dtTree, CallerVerifier.GetString2(-1143314310), -1, False, 0, False)

            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143314314))
            msgWhereCond = CallerVerifier.GetString2(-1143314395)

            ' First pass over the tree: rows whose parent column equals 0 are roots. Each root
            ' gets one statement with its id and its name truncated to 50 characters, and is
            ' marked level 1.
            For Each drTree In dtTree.Rows
                If drTree(CallerVerifier.GetString2(-1143203453)) = 0 Then
                    strSql = msgWhereCond & drTree(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144185606) &
                        AppHelper.TruncateWithWarning(CStr(drTree(CallerVerifier.GetString2(-1144117929))), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) &
                        CallerVerifier.GetString2(-1144101318)
                    listLog.Add(strSql)
                    drTree.BeginEdit()
                    drTree(CallerVerifier.GetString2(-1143314310)) = 1
                    drTree.EndEdit()
                End If
            Next

            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143313926))
            ' Level-3 statements are collected here and appended only after every level-2
            ' statement. In listLog all depth-2 rows therefore come before any depth-3 row,
            ' whatever their order in dtTree.
            lstDeep = New List(Of String)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143314008))
            msgWhereCond = CallerVerifier.GetString2(-1143314048)
            sDeepPrefix = CallerVerifier.GetString2(-1143314105)

            ' Second pass: for each non-root row, walks up through parents with Find, counting
            ' levels. It stops when a parent is not found or the count reaches 3. Example: C's
            ' parent is B, B's parent is A, and A's parent is 0. C: Find(B) gives 2, Find(A) gives
            ' 3, stop, so C is level 3. B: Find(A) gives 2, Find(0) finds nothing, so B is level
            ' 2.
            For Each drRow In dtTree.Rows
                If drRow(CallerVerifier.GetString2(-1143203453)) > 0 Then
                    nLevel = 1
                    nParentId = CInt(drRow(CallerVerifier.GetString2(-1143203453)))
                    Do
                        drParent = dtTree.Rows.Find(nParentId)
                        If drParent IsNot Nothing Then
                            nLevel = nLevel + 1
                            nParentId = CInt(drParent(CallerVerifier.GetString2(-1143203453)))
                        End If
                    Loop Until drParent Is Nothing Or nLevel = 3

                    ' Level-2 statements go straight into listLog. They use the same prefix and
                    ' truncation as roots, followed by the parent id.
                    If nLevel = 2 Then
                        strSql = msgWhereCond & drRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144185606) &
                            AppHelper.TruncateWithWarning(CStr(drRow(CallerVerifier.GetString2(-1144117929))), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) &
                            CallerVerifier.GetString2(-1144016215) & drRow(CallerVerifier.GetString2(-1143203453)) & CallerVerifier.GetString2(-1144100262)
                        listLog.Add(strSql)
                        drRow.BeginEdit()
                        drRow(CallerVerifier.GetString2(-1143314310)) = nLevel
                        drRow.EndEdit()
                    ElseIf nLevel = 3 Then
                        strSql = sDeepPrefix & drRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144185606) &
                            AppHelper.TruncateWithWarning(CStr(drRow(CallerVerifier.GetString2(-1144117929))), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) &
                            CallerVerifier.GetString2(-1144016215) & drRow(CallerVerifier.GetString2(-1143203453)) & CallerVerifier.GetString2(-1144100262)
                        lstDeep.Add(strSql)
                        drRow.BeginEdit()
                        drRow(CallerVerifier.GetString2(-1143314310)) = nLevel
                        drRow.EndEdit()
                    End If
                End If
            Next

            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143314164))
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143313669))

            ' Copies the deferred level-3 statements into listLog in the same order the second
            ' pass found them.
            For i = 0 To lstDeep.Count - 1
                listLog.Add(lstDeep(i))
            Next

            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143313709))

            ' Reads the ModeLookup column chosen by sTipoPrezzo and divides it by 100. A value of
            ' 22, for example, gives 0.22. A column value that cannot be divided throws, and the
            ' outer Catch logs it.
            dRate = CDec(ModeLookup.GetColumnValue(sTipoPrezzo()) / 100)

            ' By default both tax slots hold the same string. When SkipBlankCheck is ticked,
            ' IncludeHeaderCheck decides which slot carries the rate fragment. Checked puts dRate
            ' in the first slot with a fixed fragment in the second; unchecked swaps which slot
            ' holds dRate and adds another fragment.
            sTax1 = CallerVerifier.GetString2(-1144099316)
            sTax2 = CallerVerifier.GetString2(-1144099316)
            If SkipBlankCheck.Checked Then
                If IncludeHeaderCheck.Checked Then
                    ' CStr formats dRate with the current culture. The text then goes through
                    ' NormalizeDecimalPoint before it is concatenated into the query.
                    sTax1 = CallerVerifier.GetString2(-1143313782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313791) & AppHelper.NormalizeDecimalPoint(CStr(dRate)) & CallerVerifier.GetString2(-1144051193)
                    sTax2 = CallerVerifier.GetString2(-1144140171) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313822)
                Else
                    sTax1 = CallerVerifier.GetString2(-1144140171) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313822)
                    sTax2 = CallerVerifier.GetString2(-1144140171) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313845) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313833) & AppHelper.NormalizeDecimalPoint(CStr(dRate)) & CallerVerifier.GetString2(-1144100262)
                End If
            End If

            sCust1 = CallerVerifier.GetString2(-1144099316)
            sCust2 = CallerVerifier.GetString2(-1144099316)
            ' Same slot logic as the tax pair, but switched by RoundCheck. It uses the same
            ' fragments and the same dRate, so both pairs can end up identical.
            If RoundCheck.Checked Then
                If IncludeHeaderCheck.Checked Then
                    sCust1 = CallerVerifier.GetString2(-1143313782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313791) & AppHelper.NormalizeDecimalPoint(CStr(dRate)) & CallerVerifier.GetString2(-1144051193)
                    sCust2 = CallerVerifier.GetString2(-1144140171) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313822)
                Else
                    sCust1 = CallerVerifier.GetString2(-1144140171) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313822)
                    sCust2 = CallerVerifier.GetString2(-1144140171) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313845) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313833) & AppHelper.NormalizeDecimalPoint(CStr(dRate)) & CallerVerifier.GetString2(-1144100262)
                End If
            End If

            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143313859))
            listLog.Add(CallerVerifier.GetString2(-1143313899))
            ' The largest query. Fixed fragments are followed by the four slot strings, the target
            ' value and the mode value, joined by a repeated separator, and then filtered by
            ' SourceLookup. TargetLookup.EditValue and ModeLookup.EditValue are concatenated
            ' as-is.
            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313424) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313452) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313452) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313485) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313513) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313590) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313581) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313628) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313651) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313642) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313154) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313209) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313246) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313266) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313309) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313334) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313361) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313398) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313391) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312897) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312929) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312963) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312997) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313025) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313083) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143313108) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143313142) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312657) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312693) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312681) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312719) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312737) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312795) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312825) & sTax1 & CallerVerifier.GetString2(-1144066343) & sTax2 & CallerVerifier.GetString2(-1144066343) &
                sCust1 & CallerVerifier.GetString2(-1144066343) & sCust2 & CallerVerifier.GetString2(-1144066343) &
                TargetLookup.EditValue & CallerVerifier.GetString2(-1144066343) & ModeLookup.EditValue &
                CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143312842) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312895) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312403) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143312435) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312467) &
                CallerVerifier.GetString2(-1144140083) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143312508) & SourceLookup.EditValue.ToString()
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143312526)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101939), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101932) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143312038))

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143084661))
            strSql = CallerVerifier.GetString2(-1143312079) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101454)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143311688)
            ' Uses BuildFilteredRows with a zero number and empty strings. RecalcButton_Click
            ' calls the same method with GetNextNumber's result and two fixed strings.
            If Not DataAccess.BuildFilteredRows(dtRows, msgWhereCond, listLog, DataView, nRec, False, 0, String.Empty, String.Empty) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101364), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101401) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143084377))
            ' The table filled here is reused after this step by the path loop. Each of its rows
            ' is matched to dtTree by the same id column that serves as dtTree's primary key.
            strSql = CallerVerifier.GetString2(-1143311867) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101415)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143202817)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101155), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100688) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            msgWhereCond = CallerVerifier.GetString2(-1143311370)
            sLevels = String.Empty

            ' For each row, builds a chain of level prefixes from its tree node up through its
            ' ancestors. Example: node 40 at level 3, parent 12 at level 2, grandparent 5 at level
            ' 1 whose parent is 0. sLevels becomes prefix3+40, sep, prefix2+12, sep, prefix1+5,
            ' sep, and the loop stops at parent 0.
            For Each oRow In dtRows.Rows
                ' If the id is not in dtTree, Find returns Nothing and reading its level throws.
                ' The outer Catch then logs the error and the batch is not run.
                drParent = dtTree.Rows.Find(oRow(CallerVerifier.GetString2(-1144428399)))
                sLevels = GetLevelPrefix(CByte(drParent(CallerVerifier.GetString2(-1143314310))), CInt(drParent(CallerVerifier.GetString2(-1144428399)))) & CallerVerifier.GetString2(-1144066343)
                nParentId = CInt(drParent(CallerVerifier.GetString2(-1143203453)))
                Do While nParentId > 0
                    drParent = dtTree.Rows.Find(nParentId)
                    If drParent IsNot Nothing Then
                        ' Walking up continues only while the ancestor's level is below 4. The
                        ' passes above assign only 1, 2 or 3, and GetLevelPrefix returns an empty
                        ' string for any other level.
                        If drParent(CallerVerifier.GetString2(-1143314310)) < 4 Then
                            sLevels = sLevels & GetLevelPrefix(CByte(drParent(CallerVerifier.GetString2(-1143314310))), CInt(drParent(CallerVerifier.GetString2(-1144428399)))) & CallerVerifier.GetString2(-1144066343)
                            nParentId = CInt(drParent(CallerVerifier.GetString2(-1143203453)))
                        Else
                            Exit Do
                        End If
                    Else
                        Exit Do
                    End If
                Loop
                ' Substring drops the last character of sLevels, which belongs to the separator
                ' appended after the final prefix. At least one prefix and separator were always
                ' added, so the length is never zero.
                strSql = msgWhereCond & sLevels.Substring(0, sLevels.Length - 1) & CallerVerifier.GetString2(-1144077231) & oRow(CallerVerifier.GetString2(-1144622751))
                listLog.Add(strSql)
            Next

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143084580))
            strSql = CallerVerifier.GetString2(-1143311407) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100804)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143311468)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100589), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100624) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return

            nRec = 0
            listLog.Add(CallerVerifier.GetString2(-1143084749))
            strSql = CallerVerifier.GetString2(-1143311601) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100385)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143311111)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100149), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099670) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            nRec = 0
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143311179))
            listLog.Add(CallerVerifier.GetString2(-1143084712))
            strSql = CallerVerifier.GetString2(-1143311259) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143311300)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143311354)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099426), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099457) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143310919))

            nRec = 0
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143311000))
            listLog.Add(CallerVerifier.GetString2(-1143084338))
            strSql = CallerVerifier.GetString2(-1143311010) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099489)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143310655)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099337), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099370) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143310762))

            nRec = 0
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143310821))
            listLog.Add(CallerVerifier.GetString2(-1143084704))
            strSql = CallerVerifier.GetString2(-1143310392) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143310513)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143310506)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098763), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098837) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143310154))

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return

            nRec = 0
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143310214))
            listLog.Add(CallerVerifier.GetString2(-1143084780))
            strSql = CallerVerifier.GetString2(-1143310295) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143309825)
            dtRows = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)
            msgWhereCond = CallerVerifier.GetString2(-1143309888)
            If Not DataAccess.BuildValueRows(dtRows, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098143), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098175) & nRec.ToString(), DataView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then listLog.Add(CallerVerifier.GetString2(-1143309967))

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143096406)), DataView, Nothing, String.Empty, False)
            ' Runs every collected statement in listLog order, with progress shown on ProgressBar
            ' and 300 passed as the timeout argument. Only this call executes anything; every
            ' earlier Return skips it.
            DataAccess2.RunScriptsWithProgressAndSql(Me, listLog, 300, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)

        Catch ex As Exception
            ' Any exception in the collection phase ends up here and is only logged to the grid.
            ' No partial batch is executed.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, DataView, Nothing, String.Empty, False)
        Finally
            ' Restores the idle state. Resetting the caption to the same string CancelButton_Click
            ' writes lets the next run's start, which sets the other caption, re-arm the polls.
            ExportButton.Enabled = True
            CancelButton.Visible = False
            CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485))
        End Try

    End Sub

    ''' <summary>
    ''' Turns a depth level into a path segment: levels 1, 2 and 3 each get their own prefix
    ''' followed by the id. For example, level 2 with id 12 gives the second prefix followed by
    ''' "12". Any other level returns an empty string, and the caller still adds a separator after
    ''' it.
    ''' </summary>
    Private Function GetLevelPrefix(nLevel As Byte, nId As Integer) As String
        If nLevel = 1 Then
            Return CallerVerifier.GetString2(-1143310041) & nId.ToString()
        ElseIf nLevel = 2 Then
            Return CallerVerifier.GetString2(-1143310069) & nId.ToString()
        ElseIf nLevel = 3 Then
            Return CallerVerifier.GetString2(-1143310054) & nId.ToString()
        Else
            Return String.Empty
        End If
    End Function

    Private Sub ShowGridMenuItem_Click(sender As Object, e As EventArgs) Handles ShowGridMenuItem.Click
        GridHelper.BindNoteColumn(DataGrid, DataView, False)
    End Sub

    Private Sub ExportGridMenuItem_Click(sender As Object, e As EventArgs) Handles ExportGridMenuItem.Click
        ' Exports the log grid's current contents, with progress on ProgressBar and status on
        ' StatusLabel.
        GridHelper.ExportGridToFile(DataView, ProgressBar, StatusLabel, False, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Replays listLog into the grid, one timestamped row per statement, so the last batch built by
    ''' any handler can be inspected. An empty list only shows a warning. The bar's maximum is set
    ''' to the entry count, and DoEvents after each row keeps the window responsive.
    ''' </summary>
    Private Sub ExportLogMenuItem_Click(sender As Object, e As EventArgs) Handles ExportLogMenuItem.Click
        Try
            If listLog.Count = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143096244)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                StatusLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143096311))
                ProgressBar.Properties.Maximum = listLog.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To listLog.Count - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    GridHelper.AddTimestampedLogRow(listLog(i), DataView, Nothing, String.Empty, False)
                Next
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Shows 1-based row numbers in the indicator column, so handle 0 displays "1". Negative
    ''' handles, which DevExpress uses for group and new-item rows, keep their default text. Any
    ''' exception is ignored so painting is not interrupted.
    ''' </summary>
    Private Sub DataView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles DataView.CustomDrawRowIndicator
        Try
            Dim View As GridView = sender
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one statement per row of a DataAccess2 table located through AppDataFolderName and
    ''' ConfigFileName. No connString is used here. Each statement embeds a normalized decimal
    ''' column and an id column, and the whole list runs in a single RunBatchInTransaction call.
    ''' </summary>
    Private Sub DownloadButton_Click(sender As Object, e As EventArgs) Handles DownloadButton.Click
        ' The empty-store warning does not return, so the confirmation below still appears.
        If PathDocStore = String.Empty Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079681)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143095375)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

        ' The grid rebind and listLog.Clear happen before the Try block, so an exception in either
        ' is not caught by this handler.
        GridHelper.BindNoteColumn(DataGrid, DataView, False)
        listLog.Clear()

        Try
            MainTabs.SelectedTabPage = ExportTab
            strSql = CallerVerifier.GetString2(-1144255011) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144234504), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143111442) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)
            dtMse = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144031639))

            ' The decimal column goes through CStr and NormalizeDecimalPoint before concatenation.
            ' A DBNull in that column makes CStr throw, and the Catch shows the message without
            ' running any statement.
            For Each oRow As Object In dtMse.Rows
                listLog.Add(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143111469) & AppHelper.NormalizeDecimalPoint(CStr(oRow(CallerVerifier.GetString2(-1144234504)))) & CallerVerifier.GetString2(-1143111490) & oRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
            Next

            ' The batch is only sent when at least one statement was built, so an empty table does
            ' nothing after the confirmation.
            If listLog.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, listLog, 30, ProgressBar, 1, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a fixed header statement first, then lets BuildValueRows append one statement per row
    ''' of the loaded table. The whole list runs as one transaction. It reuses the failure and count
    ''' messages of one of the export steps.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143136235)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

        GridHelper.BindNoteColumn(DataGrid, DataView, False)
        listLog.Clear()
        Dim nRec As Integer = 0

        Try
            MainTabs.SelectedTabPage = ExportTab
            listLog.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099489))
            ' The query is composed with ConfigFileName and AppDataFolderName, as in the other
            ' maintenance handlers, and is filled through DataAccess2 rather than through
            ' connString.
            strSql = CallerVerifier.GetString2(-1143099552) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            dtMse = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144031639))
            msgWhereCond = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143135316)
            If Not DataAccess.BuildValueRows(dtMse, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099337), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099370) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            If listLog.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, listLog, 30, ProgressBar, 1, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Like the reset handler, but rows go through BuildFilteredRows with the next number from
    ''' DatabaseHelper and two fixed strings. CInt throws when GetNextNumber returns something that
    ''' cannot be converted, and the Catch shows it before any statement runs.
    ''' </summary>
    Private Sub RecalcButton_Click(sender As Object, e As EventArgs) Handles RecalcButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143111528)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

        Dim nNext As Integer

        Try
            GridHelper.BindNoteColumn(DataGrid, DataView, False)
            listLog.Clear()
            Dim nRec As Integer = 0
            ' The number is read once, before the table is loaded, and the same value is passed to
            ' BuildFilteredRows for the whole batch.
            nNext = CInt(DatabaseHelper.GetNextNumber())

            MainTabs.SelectedTabPage = ExportTab
            listLog.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101454))
            strSql = CallerVerifier.GetString2(-1143101473) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            dtMse = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144031639))
            msgWhereCond = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143111261)
            If Not DataAccess.BuildFilteredRows(dtMse, msgWhereCond, listLog, DataView, nRec, False, nNext, CallerVerifier.GetString2(-1143206711), CallerVerifier.GetString2(-1144249874)) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101364), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101401) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            If listLog.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, listLog, 30, ProgressBar, 1, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same header-then-rows pattern as the reset handler, with its own header fragment, query and
    ''' prefix, executed in one transaction.
    ''' </summary>
    Private Sub PurgeButton_Click(sender As Object, e As EventArgs) Handles PurgeButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143111367)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

        GridHelper.BindNoteColumn(DataGrid, DataView, False)
        listLog.Clear()
        Dim nRec As Integer = 0

        Try
            MainTabs.SelectedTabPage = ExportTab
            listLog.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098892))
            strSql = CallerVerifier.GetString2(-1143098916) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            dtMse = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144031639))
            msgWhereCond = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143111102)
            If Not DataAccess.BuildValueRows(dtMse, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098763), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098837) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            If listLog.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, listLog, 30, ProgressBar, 1, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again, except BuildValueRows gets True as its last argument, matching the
    ''' flagged export steps.
    ''' </summary>
    Private Sub UpdateButton_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143110701)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

        GridHelper.BindNoteColumn(DataGrid, DataView, False)
        listLog.Clear()
        Dim nRec As Integer = 0

        Try
            MainTabs.SelectedTabPage = ExportTab
            listLog.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099704))
            strSql = CallerVerifier.GetString2(-1143099693) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            dtMse = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144031639))
            msgWhereCond = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143110884)
            If Not DataAccess.BuildValueRows(dtMse, msgWhereCond, listLog, DataView, nRec, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099426), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099457) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            If listLog.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, listLog, 30, ProgressBar, 1, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same header-then-rows pattern with its own fragments, executed as one transaction.
    ''' </summary>
    Private Sub RebuildButton_Click(sender As Object, e As EventArgs) Handles RebuildButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143110496)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

        GridHelper.BindNoteColumn(DataGrid, DataView, False)
        listLog.Clear()
        Dim nRec As Integer = 0

        Try
            MainTabs.SelectedTabPage = ExportTab
            listLog.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098872))
            strSql = CallerVerifier.GetString2(-1143098862) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            dtMse = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144031639))
            msgWhereCond = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143110185)
            If Not DataAccess.BuildValueRows(dtMse, msgWhereCond, listLog, DataView, nRec, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098143), DataView, Nothing, String.Empty, False)
                Return
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098175) & nRec.ToString(), DataView, Nothing, String.Empty, False)

            If listLog.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, listLog, 30, ProgressBar, 1, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowGridButton_Click(sender As Object, e As EventArgs) Handles ShowGridButton.Click
        GridHelper.BindNoteColumn(DataGrid, DataView, False)
    End Sub

    ''' <summary>
    ''' Opens the lookup-values form at most once, reusing an owned window when ActivateOwnedForm
    ''' finds one. Unlike OpenEntryForm, there is no Try here, so an exception propagates.
    ''' </summary>
    Private Sub SettingsButton_Click(sender As Object, e As EventArgs) Handles SettingsButton.Click
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143157676)) Then
            Dim oLookUpForm As New LookUpValueForm
            AddOwnedForm(oLookUpForm)
            oLookUpForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Only switches the checkbox caption between two translated texts.
    ''' </summary>
    Private Sub DetailedLogCheck_CheckedChanged(sender As Object, e As EventArgs) Handles DetailedLogCheck.CheckedChanged
        If DetailedLogCheck.Checked Then
            DetailedLogCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143082658))
        Else
            DetailedLogCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143110287))
        End If
    End Sub

    ''' <summary>
    ''' Only records the request. The running export or download notices it at its next caption
    ''' comparison, which comes after a DoEvents call or after the current file finishes.
    ''' </summary>
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485))
        CancelButton.Visible = False
    End Sub

    ''' <summary>
    ''' Mirrors DownloadButton_Click, but reads a different value column for the query and for the
    ''' statement. It also warns without stopping when PathDocStore is empty.
    ''' </summary>
    Private Sub SelectButton_Click(sender As Object, e As EventArgs) Handles SelectButton.Click
        If PathDocStore = String.Empty Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079681)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143095375)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

        GridHelper.BindNoteColumn(DataGrid, DataView, False)
        listLog.Clear()

        Try
            MainTabs.SelectedTabPage = ExportTab
            strSql = CallerVerifier.GetString2(-1144255011) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144279391), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143109487) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)
            dtMse = DataAccess2.FillDataTable(strSql, CallerVerifier.GetString2(-1144031639))

            For Each oRow As Object In dtMse.Rows
                listLog.Add(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143109541) & AppHelper.NormalizeDecimalPoint(CStr(oRow(CallerVerifier.GetString2(-1144279391)))) & CallerVerifier.GetString2(-1143111490) & oRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
            Next

            If listLog.Count > 0 Then DatabaseHelper.RunBatchInTransaction(Me, listLog, 30, ProgressBar, 1, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Only switches the caption. ExportButton_Click reads Checked to decide which rate slot gets
    ''' the dRate fragment.
    ''' </summary>
    Private Sub IncludeHeaderCheck_CheckedChanged(sender As Object, e As EventArgs) Handles IncludeHeaderCheck.CheckedChanged
        If IncludeHeaderCheck.Checked Then
            IncludeHeaderCheck.Text = CallerVerifier.GetString2(-1143309591)
        Else
            IncludeHeaderCheck.Text = CallerVerifier.GetString2(-1143109052)
        End If
    End Sub

    ''' <summary>
    ''' Downloads files named in two result sets into the folder in PathEdit. It uses the same
    ''' remote, license and connection guards as the export, a count and confirmation, and a base
    ''' URL typed by the user. It then opens the folder. Every exit runs the Finally block, which
    ''' re-enables the button and closes the wait form.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            ' Disabled inside the Try so that each early Return still reaches the Finally block
            ' that re-enables it.
            BrowseButton.Enabled = False

            If RemoteSync.IsDisabled Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143107541), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Same level-1 license rule as the export, with its own message.
            If DatabaseHelper.LicenseLevel <> 1 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143309620), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            connString = DatabaseHelper.BuildRecordText(0, String.Empty)
            If connString = String.Empty Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143155260), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            strSql = CallerVerifier.GetString2(-1143309715) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143164110)

            Dim sBaseUrl As String
            Dim sUrl As String
            Dim sResult As String
            Dim drFile As DataRow
            Dim sUrl2 As String
            Dim sResult2 As String
            Dim drFile2 As DataRow

            ' The zero-count alert does not stop the handler; the confirmation below still
            ' decides.
            Dim nCount As Integer = DatabaseHelper.ExecuteScalarInt(strSql, connString, 30)
            If nCount = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143107040), 10000)

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143309755) & nCount.ToString() & CallerVerifier.GetString2(-1143309384)), TranslationModule.Translate(CallerVerifier.GetString2(-1143309437)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return

            CancelButton.Visible = True
            CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143091698))
            Me.Refresh()

            GridHelper.BindNoteColumn(DataGrid, DataView, False)
            ' The wait form is shown before the InputBox appears and stays up until the Finally
            ' block closes it.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143106914)), DataView, Nothing, String.Empty, False)

            ' InputBox returns an empty string when the user cancels. That empty string is still
            ' used as the base for every URL below.
            sBaseUrl = InputBox(CallerVerifier.GetString2(-1143309444), CallerVerifier.GetString2(-1143309131), CallerVerifier.GetString2(-1143309208), 300, 300)

            strSql = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143309242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143309279) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143164110)
            dtMse = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)

            ' A Nothing table skips this pass entirely. Otherwise the bar is rescaled to this
            ' pass's row count, and the same bar is passed to TryDownloadFile for each file.
            If dtMse IsNot Nothing Then
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = dtMse.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For Each drFile In dtMse.Rows
                    ' The URL and the target path are both built from the same file-name column.
                    ' Each file is saved directly under PathEdit.Text with that name.
                    sUrl = AppHelper.CombineUrlSegments(sBaseUrl, CStr(drFile(CallerVerifier.GetString2(-1144235139))))
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143309300) & sUrl, DataView, Nothing, String.Empty, False)
                    Dim sTarget As String
                    Dim sFileName As String = CStr(drFile(CallerVerifier.GetString2(-1144235139)))
                    sTarget = Path.Combine(PathEdit.Text, sFileName)
                    sResult = FileDownloader.TryDownloadFile(sUrl, sTarget, ProgressBar, Nothing, Nothing)
                    ' A non-empty result is logged and the loop continues, so one failed download
                    ' does not stop the rest.
                    If sResult <> String.Empty Then GridHelper.AddTimestampedLogRow(sResult, DataView, Nothing, String.Empty, False)
                    ' Cancel is checked after each file. A match returns immediately, skipping the
                    ' second pass and the folder opening.
                    If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return
                Next
            End If

            ' The second pass repeats the first with another query and resets the bar to its own
            ' row count. Files with the same name as first-pass files are written to the same
            ' target path.
            strSql = CallerVerifier.GetString2(-1143308823) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143311300)
            dtMse = DatabaseHelper.FillTable(strSql, CallerVerifier.GetString2(-1144031639), connString)

            If dtMse IsNot Nothing Then
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = dtMse.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                For Each drFile2 In dtMse.Rows
                    sUrl2 = AppHelper.CombineUrlSegments(sBaseUrl, CStr(drFile2(CallerVerifier.GetString2(-1144235139))))
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143309300) & sUrl2, DataView, Nothing, String.Empty, False)
                    Dim sTarget2 As String
                    Dim sFileName2 As String = CStr(drFile2(CallerVerifier.GetString2(-1144235139)))
                    sTarget2 = Path.Combine(PathEdit.Text, sFileName2)
                    sResult2 = FileDownloader.TryDownloadFile(sUrl2, sTarget2, ProgressBar, Nothing, Nothing)
                    If sResult2 <> String.Empty Then GridHelper.AddTimestampedLogRow(sResult2, DataView, Nothing, String.Empty, False)
                    If CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Return
                Next
            End If

            ' Reached only when neither pass was cancelled. It opens the download folder and shows
            ' a closing alert with 5000 as its duration argument.
            AppHelper.OpenDirectoryPath(PathEdit.Text)
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144061025), 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Always hides the cancel button, restores the idle caption, re-enables the button and
            ' closes the wait form, whether the handler finished, returned early or failed.
            CancelButton.Visible = False
            CancelButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485))
            BrowseButton.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
