' Builds a filter form: the constructor lays its controls into one scrolling flow panel, and the
' Load handler then checks access, fills six checked combo boxes from query text kept in each
' control's Tag, and derives an export name. Four combos get their checked items from a saved
' selection read through the shared DataAccess.ControlTypeName, while the page and product combos
' start with every item checked. The handler stores the padded export name in _exportPath, and
' UpdateDateLabels combines it with the two date editors into the summary and export-path texts,
' so it has to run after that field is set. Any failure during load is shown as a timed alert, and
' the form is translated either way.
Partial Public NotInheritable Class DataRebuildForm
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Of the controls declared here, only those created in InitializeComponent exist at run time;
    ''' the rest, such as this group, stay Nothing, so code that touches them would throw a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MainLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryCheckCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents PrimaryCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SecondaryCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DatesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrimaryActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoadProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SecondaryActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageCheckCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents PagesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FilterTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionCheckCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCheckCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCheckCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusCheckCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents StatusGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportPathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncludeArchiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeArchiveLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncludeDetailsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents IncludeTotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton

    ' The query text, the export folder and the tables the rebuild fills and compares, the
    ' component container and the constructor that builds the form; no piece held them.
    Private _filePath As String
    ''' <summary>
    ''' Holds the export name set by the load handler, cleaned and left-padded with underscores;
    ''' UpdateDateLabels puts it into both summary texts, so it is empty until load reaches that
    ''' step.
    ''' </summary>
    Private _exportPath As String
    Private _primaryArchiveTable As DataTable
    Private _primaryResultsTable As DataTable
    Private _tableArchive As DataTable
    Private _tableResults As DataTable
    Private _tableStatuses As DataTable
    Private _tableItems As DataTable
    Private _tableStaging As DataTable
    Private _tableTemp As DataTable
    ''' <summary>
    ''' Set in InitializeComponent to a new component container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent has to run here, before the Load event, because the load handler writes
    ''' straight into the combo boxes and editors it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ' Controls the code uses that no piece declares.
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents MaxDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DetailsPanel As DevExpress.XtraEditors.PanelControl

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in one
    ' scrolling panel, with the grid views in their grids and the pages in their tab controls.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryCheckCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DatesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProgressCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageCheckCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionCheckCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GroupCheckCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductCheckCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusCheckCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.StatusGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IncludeDetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeTotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TotalsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.MaxDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DetailsPanel = New DevExpress.XtraEditors.PanelControl()
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.MainLabel, Me.PrimaryCheckCombo, Me.StartDateEdit, Me.EndDateEdit, Me.DatesGroup, Me.SummaryTextEdit,
            Me.ProgressCaptionLabel, Me.LoadProgressBar, Me.CancelButton, Me.FooterLabel, Me.PageCheckCombo, Me.NotesMemo,
            Me.NotesLabel, Me.RegionCheckCombo, Me.RegionLabel, Me.GroupCheckCombo, Me.ResetLabel, Me.ProductCheckCombo,
            Me.ProductLabel, Me.StatusCheckCombo, Me.StatusGroup, Me.ExportPathEdit, Me.IncludeDetailsCheck, Me.IncludeTotalsCheck,
            Me.TotalsGroup, Me.ToDateEdit, Me.MaxDateEdit, Me.DetailsPanel})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub

    ''' <summary>
    ''' Each filter combo follows one pattern: a query string goes into Tag, the combo is bound to
    ''' it, and then either its saved checked values are restored or every item is checked.
    ''' </summary>
    Private Sub LoadFilterControls(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 203 must be allowed; otherwise an error naming the feature number and the
            ' application info is shown and Close is called.
            If Not MainMenuHelper.IsFeatureAllowed(203, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 203 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' A second gate on the entry at index 5 of FormLauncher.CodeChars: when it equals the
            ' given string, an error is shown and Close is called.
            If CType(FormLauncher.CodeChars(5), String) = CallerVerifier.GetString2(-1144099316) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143705106)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ShowLatestDate()
            ShowEarliestDate()

            Dim primaryFilter As String = String.Empty
            ' The stored list is used only when the flag setting is on and the list is non-empty;
            ' semicolons become commas, so "A;B;C" goes into the query as "A,B,C". And does not
            ' short-circuit, so both settings are read even when the flag is off.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then primaryFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ",")
            ' The query is kept in Tag and passed to the binder; with an empty filter the middle
            ' clause is left out and only the outer parts are joined.
            PrimaryCheckCombo.Tag = CallerVerifier.GetString2(-1145007889) & IIf(primaryFilter.Length > 0, CallerVerifier.GetString2(-1144841228) & primaryFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)

            GridHelper.BindCheckedComboBoxToQuery(PrimaryCheckCombo, PrimaryCheckCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            ' DataAccess.ControlTypeName is shared state that is overwritten before each
            ' saved-selection lookup; the next line reads it at once, so these two statements must
            ' stay together and in this order.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704878) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            ' The saved selection comes back as one concatenated string that becomes the combo's
            ' EditValue; RefreshEditValue then makes the checked items follow it.
            PrimaryCheckCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)

            PrimaryCheckCombo.RefreshEditValue()

            PageCheckCombo.Tag = CallerVerifier.GetString2(-1143704963)
            GridHelper.BindCheckedComboBoxToQuery(PageCheckCombo, PageCheckCombo.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ' Pages, and products below, have no saved selection, so every item starts checked;
            ' CheckAll must come after binding or there are no items to check.
            PageCheckCombo.CheckAll()
            RegionCheckCombo.Tag = CallerVerifier.GetString2(-1143704616)
            GridHelper.BindCheckedComboBoxToQuery(RegionCheckCombo, RegionCheckCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704742) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            RegionCheckCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            RegionCheckCombo.RefreshEditValue()

            ProductCheckCombo.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(ProductCheckCombo, ProductCheckCombo.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ProductCheckCombo.CheckAll()

            Dim groupFilter As String = String.Empty
            ' Same rule as the primary filter, with its own flag and list settings.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0 Then groupFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ",")
            GroupCheckCombo.Tag = CallerVerifier.GetString2(-1145008215) & IIf(groupFilter.Length > 0, CallerVerifier.GetString2(-1144841013) & groupFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(GroupCheckCombo, GroupCheckCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704484) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            GroupCheckCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)

            GroupCheckCombo.RefreshEditValue()

            Dim statusFilter As String = String.Empty
            ' Same rule again, with the status flag and list settings.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Length > 0 Then statusFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Replace(";"c, ",")
            StatusCheckCombo.Tag = CallerVerifier.GetString2(-1143704069) & IIf(statusFilter.Length > 0, CallerVerifier.GetString2(-1143704174) & statusFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1143704254)
            GridHelper.BindCheckedComboBoxToQuery(StatusCheckCombo, StatusCheckCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704270) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            StatusCheckCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)

            StatusCheckCombo.RefreshEditValue()

            ' The export name comes from a scalar query, with the characters of the given string
            ' removed; that same string is later used as the separator in the summary texts.
            _exportPath = AppHelper.RemoveFormattingChars(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)), CallerVerifier.GetString2(-1144076964))
            ' Truncated through the helper with a limit of 12, then left-padded with underscores
            ' to at least 12 characters, so "ABC" becomes "_________ABC".
            _exportPath = AppHelper.TruncateWithWarning(_exportPath, 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).PadLeft(12, "_"c)

            ' Runs last because the summary texts need _exportPath to be set first.
            UpdateDateLabels()

        Catch ex As Exception
            ' An exception in any step above skips the remaining setup and is shown as a timed
            ' alert, with 10000 passed as its timeout argument.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated whether setup
            ' succeeded or failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds two strings that share a prefix, the export name, the end date and the start date in
    ''' that order, joined by one separator, and differ only in their final suffix.
    ''' </summary>
    Private Sub UpdateDateLabels()
        Try
            ' .Date drops the time part, so both editors are formatted from midnight with one
            ' shared format string.
            Dim endDateText As String = Format(EndDateEdit.DateTime.Date, CallerVerifier.GetString2(-1143703931))
            Dim startDateText As String = Format(StartDateEdit.DateTime.Date, CallerVerifier.GetString2(-1143703931))
            ' The end date is placed before the start date, and the same pieces are repeated for
            ' the export path text on the next line.
            SummaryTextEdit.Text = CallerVerifier.GetString2(-1143703916) & _exportPath & CallerVerifier.GetString2(-1144076964) & endDateText & CallerVerifier.GetString2(-1144076964) & startDateText & CallerVerifier.GetString2(-1143673281)
            ExportPathEdit.Text = CallerVerifier.GetString2(-1143703916) & _exportPath & CallerVerifier.GetString2(-1144076964) & endDateText & CallerVerifier.GetString2(-1144076964) & startDateText & CallerVerifier.GetString2(-1143673336)
        Catch ex As Exception
            ' The alert text starts with a fixed message before the exception's own text.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
