' Declares the form's controls and prepares its data when the form loads. Loading checks a feature
' permission, turns the launch argument into _selectedFiles and binds the lookups. It then reads
' ResultCount through SqlClient or OleDb, as DataAccess.IsDirty decides, and stops with RunButton
' disabled unless exactly one row comes back and a second count is at least _selectedFiles.Length.
' Next it fills the grid, puts first a column that starts True on every row, and builds
' _resultRows with one string per grid row index, which PostRows later reads by the same index.
' IsCodeInGrid and ValidateInput read the grid and TypeLookUp2 prepared here.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class BatchSaveForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ReportTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents QueryMemo As MemoEdit
    Friend WithEvents CountLabel As LabelControl
    Friend WithEvents PageCountLabel As LabelControl
    ''' <summary>
    ''' Its lookup list is bound during load with a query that embeds ResultCount. ValidateInput
    ''' requires a valid selection in it before PostRows does anything.
    ''' </summary>
    Friend WithEvents TypeLookUp2 As LookUpEdit
    Friend WithEvents SourceGroup As GroupControl
    Friend WithEvents ResultTextEdit As TextEdit
    Friend WithEvents ResultLabel As LabelControl
    Friend WithEvents RunButton As SimpleButton
    Friend WithEvents OptionsGroup As GroupControl
    ''' <summary>
    ''' PostRows sets this to 0 before the first row and then writes the 1-based position of the
    ''' grid row being processed.
    ''' </summary>
    Friend WithEvents FilterTextEdit As TextEdit
    Friend WithEvents FilterLabel As LabelControl
    ''' <summary>
    ''' PostRows sets the maximum to the grid's row count and steps once per row, whether or not
    ''' that row is posted.
    ''' </summary>
    Friend WithEvents LoadProgress As ProgressBarControl
    Friend WithEvents GridGroup As GroupControl
    Friend WithEvents GridLabel As LabelControl
    ''' <summary>
    ''' An EditValue of 0 sends the confirm action to PostRows and shows AutoCheck. Any other value
    ''' calls SaveBatch and shows FormatRadio and StatusLabel instead.
    ''' </summary>
    Friend WithEvents ModeRadio As RadioGroup
    Friend WithEvents ClearButton As SimpleButton
    Friend WithEvents SaveButton As SimpleButton
    Friend WithEvents ExitButton As SimpleButton
    Friend WithEvents StatusLabel As LabelControl
    ''' <summary>
    ''' A value of 1 hides TargetLookUp, IncludeCheck, TypeLookUp, ColumnLabel and TimeLabel, and
    ''' any other value shows them.
    ''' </summary>
    Friend WithEvents FormatRadio As RadioGroup
    ''' <summary>
    ''' Checking it hides ActiveCheck. In PostRows it chooses per-line inserts over the single bulk
    ''' line statement.
    ''' </summary>
    Friend WithEvents AutoCheck As CheckEdit
    Friend WithEvents ParamsGroup As GroupControl
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridDataView As GridView
    Friend WithEvents ColumnLabel As LabelControl
    ''' <summary>
    ''' Its value is restored from a settings key during load and is concatenated unchanged into
    ''' every header insert that PostRows builds. IncludeCheck disables it while checked.
    ''' </summary>
    Friend WithEvents TargetLookUp As LookUpEdit
    Friend WithEvents IncludeCheck As CheckEdit
    Friend WithEvents TimeEditor As TimeEdit
    Friend WithEvents DateEditor As DateEdit
    Friend WithEvents DateLabel As LabelControl
    Friend WithEvents TimeLabel As LabelControl
    ''' <summary>
    ''' When it holds a valid selection, PostRows uses its value for every posted row instead of
    ''' looking one up by code.
    ''' </summary>
    Friend WithEvents TypeLookUp As LookUpEdit
    ''' <summary>
    ''' PostRows reads it only when AutoCheck is unchecked, where it picks which of two bulk
    ''' statements runs.
    ''' </summary>
    Friend WithEvents ActiveCheck As CheckEdit

    ''' <summary>
    ''' Every early Exit Sub below still runs the Finally block, so option visibility and form
    ''' translation are applied on all paths, failed ones included.
    ''' </summary>
    Private Sub BatchSaveForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Me.Close only asks the form to close and does not leave this method, so after the
            ' denial message execution goes on into the launch-argument check.
            If Not MainMenuHelper.IsFeatureAllowed(230, "4a536a2c70") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("290f676270181a29004c5543575e225b191034085958565f5c175346095b1d") & 230 & "880b716e45" & AppHelper.AppInfo, TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Two marker substrings are stripped before splitting on commas. An argument left as
            ' three comma-separated codes gives _selectedFiles.Length 3, which both labels
            ' display, while QueryMemo gets the unmodified argument.
            If _launchArgument.Length > 0 Then
                _selectedFiles = _launchArgument.ToString().Replace("027a7f2f441d", String.Empty).Replace("026570368213", String.Empty).Split(","c)
                QueryMemo.Text = _launchArgument
                CountLabel.Text = TranslationModule.Translate("22063a35427332ea9e") & _selectedFiles.Length.ToString()
                ReportTab.Text = TranslationModule.Translate("3208692952473425857b17") & _selectedFiles.Length.ToString()
            Else
                ' With no launch argument there is nothing to post: the report tab is hidden and
                ' the form closes without touching the database.
                ReportTab.PageVisible = False
                Me.Close()
                Exit Sub
            End If
            ' PostRows formats the text of both editors into each header insert, so by default
            ' they hold the moment the form loaded.
            DateEditor.DateTime = Now
            TimeEditor.Time = Now
            ' The lookup's query text is kept in its Tag and passed to BindLookUpFromFile on the
            ' next line.
            TargetLookUp.Tag = "081a7f2b12" & DataAccess.FormatLabelText("0c1c772817577319187a4b5058", String.Empty, False) & "010e741c041e160208165f"
            GridHelper.BindLookUpFromFile(TargetLookUp, TargetLookUp.Tag, "1c33663726336b2a13", "3c34663e2b336b2c1a22390e3919", String.Empty, False, 12)
            ' DBNull.Value comes back when the settings key holds nothing, which leaves the lookup
            ' without a selection.
            TargetLookUp.EditValue = DataAccess.SettingsKey.GetValue("44174b123d1954170419060c09195a2d417d18090f1b087655185f", DBNull.Value)
            TypeLookUp.Tag = "081a7f2b12" & DataAccess.FormatLabelText("2d330b283755715885OL", String.Empty, False) & "10091d13"
            GridHelper.BindLookUpFromFile(TypeLookUp, TypeLookUp.Tag, "1c33663726336b2a13", "3c34663e2b336b2c18173f0c", String.Empty, False, 12)
            ' _currentFile serves as a shared query buffer that later code overwrites, so this
            ' value only matters until the next assignment.
            _currentFile = "314439503060456f" & _launchArgument & "3f4536140573470e08171f581b5a021556111209151a0d1c4343121807081c1910460a0d13"
            Dim dr As SqlDataReader, dr1 As OleDbDataReader, rc As Integer
            ' Both branches apply the same rule through different data layers. ResultCount takes
            ' the value from the last row read, and rc counts the rows.
            If DataAccess.IsDirty Then
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _currentFile, True)
                Try
                ' Only exactly one row lets loading continue. Two rows give rc = 2, and zero rows
                ' take the Else path; either way a warning is shown and RunButton is disabled.
                If dr.HasRows Then
                    rc = 0
                    Do While dr.Read
                        ResultCount = CInt(dr("64162510250705325401")) : rc += 1
                    Loop
                    If rc > 1 Then
                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                        Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("3208626768727d3433093a0a0f500e5f553016035d4657423e6e14585447481858095c524f13"), TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        RunButton.Enabled = False : Exit Sub
                    End If
                Else
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("32096627747b6c3b7d111f055d5d1a570f4042323c605a1b160c"), TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    RunButton.Enabled = False : Exit Sub
                End If
                Finally
                    ' Because this sits in Finally, it also runs when the Exit Sub statements
                    ' above leave the block, so the reader is closed on every path.
                    dr.Close()
                End Try
                dr = Nothing
            Else
                ' OleDb path with the same row-count rule as the SqlClient path above.
                dr1 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _currentFile, True)
                Try
                If dr1.HasRows Then
                    rc = 0
                    Do While dr1.Read
                        ResultCount = CInt(dr1("64162510250705325401")) : rc += 1
                    Loop
                    If rc > 1 Then
                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                        Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("3208626768727d3433093a0a0f500e5f553016035d4657423e6e14585447481858095c524f13"), TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        RunButton.Enabled = False : Exit Sub
                    End If
                Else
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("32096627747b6c3b7d111f055d5d1a570f4042323c605a1b160c"), TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    RunButton.Enabled = False : Exit Sub
                End If
                Finally
                    dr1.Close()
                End Try
                dr1 = Nothing
            End If
            ' rc is reused for a scalar count. If it is lower than the number of selected entries,
            ' say 2 against 3, loading stops with RunButton disabled; an equal or higher count
            ' passes.
            _currentFile = "3b4439503060456f140201170f0b094b4609415c" & _launchArgument & "0c17011c0f504a050119015e041b415a0a08141c4b0c115c1e020d1b153008415711170d4a07060d5d4448523230001c515d534e431d14505710"
            rc = DataAccess2.ExecuteScalarInt(_currentFile)
            If rc < _selectedFiles.Length Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("322062596b72116e5b50ee3350ecb864f1ccb6caf13a1d30f81619035a02584c551248084d2629090543656235092a001310140107"), TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                RunButton.Enabled = False : Exit Sub
            End If
            ResultTextEdit.Text = DataAccess2.ExecuteScalarString("615d5c5301013e5f195d555355410bea841d56170b101902387274424f0a35015d0359132f001d074f583321070005" & ResultCount.ToString() & "026570368213")
            ' The query embeds ResultCount, so this binding must come after the reads above that
            ' set it.
            TypeLookUp2.Tag = "081a7f2b12470a113027081f40" & ResultCount.ToString() & "4a0f58"
            GridHelper.BindLookUpFromFile(TypeLookUp2, TypeLookUp2.Tag, "1c33663726336b2a13", "3c34663e2b337d20722f2f2558260d3209", String.Empty, False, 12)
            ' Both radio groups start on their first item, and the Finally block then applies the
            ' visibility that FormatRadio's value calls for.
            ModeRadio.SelectedIndex = 0 : FormatRadio.SelectedIndex = 0
            _currentFile = "395f5c12136c41095e8abab345105a5e470b084d765a241b1a5e4a091b41420c026d586e2b37773742044d54443d5a515041040a1b43180b161a4351135008031e5d1955195a2d22733d75225371710e500a530d5b4b4c5f093d27293b1a2d6f01595500156912460f151d041e0c3454081d55371e460f4b0e0016015f5d6356712b0f2931751a2b31245d422a6c1a45090d0106" & _launchArgument & "56494d0061591c30453c"
            ' The added column cannot hold DBNull and defaults to True, so every loaded row starts
            ' with True in it. SetOrdinal(0) makes it the first column.
            Dim _dt As DataTable = DataAccess2.FillDataTable(_currentFile, "1f20331f64180d2d1842443207") : Dim dc As New DataColumn("0173777f187100027282", System.Type.GetType("013e77690d2111712546"))
            dc.AllowDBNull = False : dc.DefaultValue = True : _dt.Columns.Add(dc) : _dt.Columns("0173777f187100027282").SetOrdinal(0)
            DataGrid.DataSource = _dt.DefaultView
            ' The hidden column supplies the key that IsCodeInGrid compares and that the loop
            ' below embeds in each row's query.
            GridDataView.Columns("1b1c032e1035573b5560").Visible = False : GridDataView.Columns("0173777f187100027282").Width = 70
            GridDataView.Columns("226747343e0415425a5d").Width = 180 : GridDataView.Columns("1b1c36282b206009").Width = 50 : GridDataView.OptionsView.ColumnAutoWidth = True
            ' One entry is appended to _resultRows per grid row, in row-index order. PostRows
            ' reads _resultRows by the same index and splits the entry on commas.
            For i As Integer = 0 To GridDataView.DataRowCount - 1
                _currentFile = "511e5d134c0b2315685e25374c26341d58152a2f49700322233b1c355e375a543e1a3f1d73" & GridDataView.GetRowCellValue(i, GridDataView.Columns("1b1c032e1035573b5560")) & "020b101a451249" & _launchArgument & "072a704407072a3552450728411500210359041636232b1b02264c1d58223e595a2f101a4253264d1309122d366c175d1e445216512d270b040a2f1a3f590d345012074a0956595a401f1b4803170a2f2d436b0a2d07254c7512210300105c4a261a35334d0c1259595b070712184e56281e301b59013308"
                Dim str As String = DataAccess2.ConcatenateColumn(_currentFile, "120328220a053551044d60463c043f20285046020b482c504a5f00", False)
                _resultRows.Add(str)
            Next
        Catch ex As Exception
            ' Any failure while loading closes the wait form and reports the message, and the
            ' Finally block still runs.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Call DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UpdateOptionVisibility()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Scans rows in order and returns the flag cell of the first row whose hidden key equals uid,
    ''' so with duplicate keys only the first one counts. No match, or any exception, returns False.
    ''' </summary>
    Private Function IsCodeInGrid(ByVal uid As Integer) As Boolean
        Try
            For i As Integer = 0 To GridDataView.DataRowCount - 1
                If Me.GridDataView.GetRowCellValue(i, "1b1c032e1035573b5560") = uid Then
                    If GridDataView.GetRowCellValue(i, "0173777f187100027282") = True Then Return True Else Return False
                End If
            Next
            Return False
        Catch : Return False : End Try
    End Function

    ''' <summary>
    ''' Shows an information message and returns False when TypeLookUp2 fails validation. PostRows
    ''' calls this before opening any connection.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(TypeLookUp2, String.Empty, False, False) Then Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("432063796833797f32572c06500f011a445e1a0d081a1245515f5f0800571503005327371b"), TranslationModule.Translate("022775602b"), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            Return True
        Catch : Return False : End Try
    End Function
End Class
