' Writes the checked rows of the grid view from ServiceRegistry.GetGridForm2 to the database, each
' as one master record plus its matching detail records, all inside a single transaction that is
' committed only if the user confirms. NumberingForm_Load binds the lookup editors from query text
' kept in their Tag properties and restores earlier choices from DataAccess.SettingsKey;
' NumberingForm_FormClosed writes the category and type choices back to the same key.
' RunButton_Click validates the inputs and loads auxiliary detail rows. It then takes a SqlClient
' path when DataAccess.IsDirty is set and an OleDb path otherwise; both paths build the same
' statements but differ in connection, date delimiters and the scalar query that reads back new
' keys. The kET_Referensi overloads find or insert a reference row through the caller's command,
' so their work joins that transaction.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Data.OleDb
#End Region

Public Class NumberingForm

    ''' <summary>
    ''' Comma-separated text passed to the constructor; NumberingForm_Load splits it and shows it,
    ''' and when it is empty no lookup is bound at all.
    ''' </summary>
    Private cVarCs As String
    ''' <summary>
    ''' Parts of cVarCs after splitting on commas. Only its count is used, in the LogPage caption.
    ''' </summary>
    Private cS() As String
    ''' <summary>
    ''' Text returned by DatabaseHelper.BuildRecordText at the start of each run;
    ''' RemoteSync.LoadAuxRecords uses it to load the detail rows, and an empty value stops the run.
    ''' </summary>
    Private NoBuktixx As String

    ''' <summary>
    ''' Only stores the text. All parsing and binding wait until the Load event.
    ''' </summary>
    Sub New(ByVal values As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cVarCs = values

    End Sub

    ''' <summary>
    ''' Saves the current category and type selections as DWORD values so that the next Load can
    ''' restore them. Zero is written when a lookup holds no valid selection, and Load turns zero
    ''' back into DBNull. Any error is swallowed so that closing the form never fails.
    ''' </summary>
    Private Sub NumberingForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            ' When ValidateLookUpEdit accepts the category, its EditValue is stored as a DWORD.
            ' The value must convert to an integer, or SetValue throws and the empty Catch skips
            ' the type value as well.
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169596), CategoryLookUp.EditValue, RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169596), 0, RegistryValueKind.DWord)
            End If

            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169603), TypeLookUp.EditValue, RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169603), 0, RegistryValueKind.DWord)
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sets today's date, then binds and restores every lookup. All of this happens only when
    ''' cVarCs is non-empty. A Nothing cVarCs throws on Length and lands in the Catch. The Finally
    ''' always translates the form and syncs the auto-number controls.
    ''' </summary>
    Private Sub NumberingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            ' Preloads the date that RunButton_Click requires to pass IsDate before anything is
            ' written.
            DateEdit.Text = AppHelper.GetTodayShortDate()

            If cVarCs.Length > 0 Then
                ' Split keeps empty entries, so "a,,b" gives 3 parts and the caption below reports
                ' 3.
                cS = cVarCs.Split(New Char() {","c})
                LogMemo.Text = cVarCs

                ' The page caption shows the translated label with the number of comma-separated
                ' parts, for example 3 for "a,b,c".
                LogPage.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143121577)) & CallerVerifier.GetString2(-1144066716) & cS.Length.ToString & CallerVerifier.GetString2(-1144100262)

                ' Each lookup keeps its query text in Tag, and the binding call on the next line
                ' reads it back with CStr. The Tag must therefore be set before the bind.
                CategoryLookUp.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
                GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)

                SourceLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
                GridHelper.BindLookUpFromFile(SourceLookUp, CStr(SourceLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
                ' The source lookup gets its starting selection from DataAccess2.GetIntByLookup
                ' instead of from the settings key.
                SourceLookUp.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))

                TypeLookUp.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
                GridHelper.BindLookUpFromFile(TypeLookUp, CStr(TypeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)

                CodeEdit.Text = CallerVerifier.GetString2(-1144105114)

                ' GetValue returns the default 0 when the value is missing. Missing or zero
                ' therefore gives DBNull, which means no selection, and any other stored number is
                ' read a second time and used as the EditValue. This restores what
                ' NumberingForm_FormClosed saved.
                CategoryLookUp.EditValue = IIf(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169596), 0) = 0, DBNull.Value, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169596), DBNull.Value))
                TypeLookUp.EditValue = IIf(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169603), 0) = 0, DBNull.Value, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143169603), DBNull.Value))

                RangeEndLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144912319)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980679)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980684)) & CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980749)) & CallerVerifier.GetString2(-1142980794)
                GridHelper.BindLookUpFromFile(RangeEndLookUp, CStr(RangeEndLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

                PeriodLookUp.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
                GridHelper.BindLookUpFromFile(PeriodLookUp, CStr(PeriodLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)

                RangeStartLookUp.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
                GridHelper.BindLookUpFromFile(RangeStartLookUp, CStr(RangeStartLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)

                ' A stored mask suffix takes priority. MainMenuHelper.ApplicationPath is used only
                ' when no suffix is stored, and with neither one the mask is left as designed.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty) <> String.Empty Then
                    FieldEdit.Properties.Mask.EditMask = CStr(CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty))
                    FieldEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
                ElseIf MainMenuHelper.ApplicationPath.Length > 0 Then
                    FieldEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ApplicationPath
                    FieldEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
                End If

                ' FieldEdit text is written unescaped into nothing else; RunButton_Click quotes
                ' and escapes it as one value of every master record.
                FieldEdit.Text = FormLauncher.ConnectionLabel

                ' RangeEnd is not restored from settings. It defaults to 1 whenever the binding
                ' left it without a valid selection, so the RangeEnd check in RunButton_Click
                ' normally passes.
                If Not GridHelper.ValidateLookUpEdit(RangeEndLookUp, String.Empty, False, False) Then RangeEndLookUp.EditValue = 1

                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225), String.Empty) <> String.Empty Then
                    ' The stored text must parse as an Integer. Text such as "x" throws, the Catch
                    ' shows a timed alert, and RangeStartLookUp is then left unset because the
                    ' remaining steps are skipped.
                    PeriodLookUp.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225))))
                Else
                    ' With no stored period, 0 is selected. It counts as a value only if
                    ' ValidateLookUpEdit accepts 0 for this lookup.
                    PeriodLookUp.EditValue = 0
                End If

                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300), String.Empty) <> String.Empty Then
                    RangeStartLookUp.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300))))
                Else
                    RangeStartLookUp.EditValue = 0
                End If

            End If

        Catch ex As Exception
            ' The message is shown by GridHelper.ShowTimedAlert and is not rethrown, so the form
            ' still opens with whatever was bound before the error.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not loading failed, so captions are translated even when binding
            ' stopped part way.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

            ' Called directly with Nothing arguments so that the threshold controls and caption
            ' match the designer's initial Checked state; the event does not fire at startup.
            AutoNumberCheck_CheckedChanged(Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in order and only the first failing one shows a message. When all pass, each
    ''' checked grid row is written as one master record and its filtered detail records, using one
    ''' connection and transaction per click. Every row is written first and the user is asked at
    ''' the end whether to commit everything.
    ''' </summary>
    Private Sub RunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunButton.Click

        Dim sOIDx As String
        Dim sURLKode As String
        Dim grView As GridView
        Dim x As Integer
        Dim iID As Integer = 0
        Dim sLookUpUrutan As String
        Dim sLookUpUserId As String
        Dim dtDetail As DataTable
        Dim viewData As DataView
        Dim Jml, iIDDetail As Integer
        Dim sOrderNomor As String
        Dim iRefId As Integer
        Dim iIDMaster, iIDChild, uDimensi As Integer
        Dim colCheck As GridColumn

        ' IsDate accepts anything convertible to a date, so a cleared editor fails here before any
        ' connection is opened.
        If Not IsDate(DateEdit.EditValue) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994778)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not GridHelper.ValidateLookUpEdit(SourceLookUp, String.Empty, False, False) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994831)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not GridHelper.ValidateLookUpEdit(RangeEndLookUp, String.Empty, False, False) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143121368)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf RemoteSync.IsDisabled Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143169676)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            grView = ServiceRegistry.GetGridForm2().DataView

            sOrderNomor = String.Empty
            iRefId = 0

            ' Column whose Boolean value marks a row for processing; rows where it is not True are
            ' skipped by both loops.
            colCheck = grView.Columns(CallerVerifier.GetString2(-1144258481))

            sLookUpUrutan = String.Empty
            dtDetail = Nothing

            ' BuildRecordText(0, String.Empty) must return non-empty text; an empty result ends
            ' the click before any connection or transaction exists.
            NoBuktixx = DatabaseHelper.BuildRecordText(0, String.Empty)

            If NoBuktixx = String.Empty Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143155260), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                dtDetail = RemoteSync.LoadAuxRecords(NoBuktixx)
                ' Keys the detail table on the same column that is later compared between grid row
                ' and detail row. DataTable raises an error if that column holds duplicates or
                ' nulls.
                dtDetail.PrimaryKey = New DataColumn() {dtDetail.Columns(CallerVerifier.GetString2(-1143169194))}
            End If

            ' DataAccess.IsDirty chooses the provider: True runs the SqlClient block on
            ' DataAccess.ConnectionString, False runs the OleDb block on
            ' DataAccess2.ConnectionString.
            If DataAccess.IsDirty Then
                If AutoNumberCheck.Checked Then
                    Try
                        ' Reads the last used counter for the current pad width. If the query
                        ' fails, iID stays 0 and the first checked row becomes 1. With a result of
                        ' 41, the rows become 42, 43 and so on.
                        iID = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169228) & CInt(PadWidthEdit.EditValue).ToString & CallerVerifier.GetString2(-1144100262))
                    Catch
                    End Try
                End If

                Dim ParaScn As New SqlConnection(DataAccess.ConnectionString)
                Dim ParaCmd As New SqlCommand()

                If ParaScn.State = ConnectionState.Closed Then ParaScn.Open()
                ' Every insert, lookup and update below runs on ParaCmd inside this one
                ' transaction, including the work done in kET_Referensi and
                ' DataAccess.LookupOrInsertId.
                Dim dTSqLQy As SqlTransaction = ParaScn.BeginTransaction
                ParaCmd.Connection = ParaScn
                ParaCmd.Transaction = dTSqLQy

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ' The bar advances once per checked row, not once per grid row. With 10 rows of
                ' which 3 are checked, it stops at 3 of a maximum of 9.
                ProgressBar.Properties.Maximum = grView.DataRowCount - 1
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                Try
                    For x = 0 To grView.DataRowCount - 1
                        ' Late-bound comparison. A row is processed only when its check cell
                        ' equals True.
                        If grView.GetRowCellValue(x, colCheck) = True Then
                            ProgressBar.PerformStep()
                            ProgressBar.Update()

                            ' One-based grid position plus a translated suffix. For x = 4 this
                            ' starts with "5". It is passed as the last argument of kET_Referensi
                            ' for each detail row.
                            sOrderNomor = (x + 1).ToString & TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))

                            ' Focusing and scrolling to the row lets the user follow progress in
                            ' the grid while the loop runs.
                            grView.FocusedRowHandle = x
                            grView.MakeRowVisible(grView.FocusedRowHandle)

                            ' In auto mode the counter rises by one per checked row only, so
                            ' unchecked rows leave no gaps. Otherwise the row's own number from
                            ' the same column as uDimensi is used.
                            If AutoNumberCheck.Checked Then
                                iID += 1
                            Else
                                iID = Convert.ToInt32(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172903)))
                            End If

                            ' Zero-padded to PadWidthEdit digits. 7 with width 5 becomes "00007";
                            ' PadLeft never shortens, so 123456 with width 3 stays "123456".
                            CounterEdit.Text = iID.ToString.PadLeft(CInt(PadWidthEdit.EditValue), "0"c)

                            ' sOIDx accumulates the value list of the master statement one quoted
                            ' field at a time, always in the same order.
                            sOIDx = CallerVerifier.GetString2(-1144101247) & CounterEdit.Text & CallerVerifier.GetString2(-1144016215)
                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172615)))
                            sLookUpUserId = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172689)))

                            ' Two grid values are upper-cased when UpperCaseCheck is ticked,
                            ' quote-escaped, and joined by a separator into one quoted field.
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(IIf(UpperCaseCheck.Checked, sURLKode.ToUpper, sURLKode))) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(CStr(IIf(UpperCaseCheck.Checked, sLookUpUserId.ToUpper, sLookUpUserId))) & CallerVerifier.GetString2(-1144016215)

                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143119175)))
                            ' Capped at 20 characters by AppHelper.TruncateWithWarning before
                            ' escaping. The fields that follow are capped at 60 and 15.
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1144168698)))
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143119223)))
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                            ' The category and source IDs are appended unquoted. Both lookups
                            ' passed validation at the top of the click.
                            sURLKode = CStr(CategoryLookUp.EditValue)
                            sOIDx &= sURLKode & CallerVerifier.GetString2(-1144066343)

                            sURLKode = CStr(SourceLookUp.EditValue)
                            ' The date goes through AppHelper.SwapDayMonthFormat and is wrapped in
                            ' this branch's delimiters; the OleDb branch uses different ones at
                            ' the same step.
                            sOIDx &= sURLKode & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(DateEdit.Text) & CallerVerifier.GetString2(-1144016215)

                            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                                sLookUpUrutan = CStr(TypeLookUp.EditValue)
                            Else
                                ' Fallback token used when no type is chosen; kET_Referensi
                                ' returns the same token for empty or failed input.
                                sLookUpUrutan = CallerVerifier.GetString2(-1144224437)
                            End If

                            sURLKode = sLookUpUrutan
                            sOIDx &= sURLKode & CallerVerifier.GetString2(-1144066343)
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CodeEdit.Text) & CallerVerifier.GetString2(-1144016215)

                            ' The row's number from this column keys everything that follows: it
                            ' filters the detail rows, is written to the master, and appears in
                            ' the error message when no matching detail is found.
                            uDimensi = CInt(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172903)))
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & uDimensi.ToString & CallerVerifier.GetString2(-1144016215)

                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(FieldEdit.Text) & CallerVerifier.GetString2(-1144016215)

                            ' Each optional lookup adds either its value and a separator or a
                            ' fallback token. RangeStart comes last, so its branch adds no
                            ' trailing separator.
                            If GridHelper.ValidateLookUpEdit(RangeEndLookUp, String.Empty, False, False) Then
                                sOIDx &= RangeEndLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                sOIDx &= CallerVerifier.GetString2(-1144185920)
                            End If

                            If GridHelper.ValidateLookUpEdit(PeriodLookUp, String.Empty, False, False) Then
                                sOIDx &= PeriodLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                sOIDx &= CallerVerifier.GetString2(-1144185920)
                            End If

                            If GridHelper.ValidateLookUpEdit(RangeStartLookUp, String.Empty, False, False) Then
                                sOIDx &= RangeStartLookUp.EditValue.ToString
                            Else
                                sOIDx &= CallerVerifier.GetString2(-1144224437)
                            End If

                            ' Wraps the finished value list in statement text and runs it inside
                            ' the transaction. An error here jumps to the Catch, which rolls back
                            ' every row written so far.
                            sURLKode = CallerVerifier.GetString2(-1143119225) & sOIDx & CallerVerifier.GetString2(-1144100262)
                            ParaCmd.CommandText = sURLKode
                            ParaCmd.ExecuteNonQuery()

                            ' A second scalar query on the same command and transaction yields
                            ' iIDMaster. When it is 0 or less, this row gets no details and no
                            ' linking update.
                            ParaCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                            iIDMaster = CInt(ParaCmd.ExecuteScalar)

                            If iIDMaster > 0 Then

                                viewData = dtDetail.DefaultView

                                iIDDetail = 0
                                Jml = 0

                                ' The DefaultView filter is replaced for each master row, so the
                                ' detail loop only sees rows whose key matches this row's
                                ' uDimensi.
                                viewData.RowFilter = CallerVerifier.GetString2(-1143118892) & uDimensi.ToString & CallerVerifier.GetString2(-1144100262)

                                For Each row As DataRowView In viewData

                                    ' Jml numbers the detail rows of one master from 1. It is
                                    ' reset for every master row.
                                    Jml += 1

                                    sOIDx = iIDMaster.ToString & CallerVerifier.GetString2(-1143118914) & Jml.ToString & CallerVerifier.GetString2(-1144016215)

                                    sURLKode = CStr(row(CallerVerifier.GetString2(-1143118951)))
                                    sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(CStr(IIf(UpperCaseCheck.Checked, sURLKode.ToUpper, sURLKode)), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                                    ' Each detail reuses the master grid row's value from the
                                    ' column that was capped at 20 for the master; here it is
                                    ' capped at 60.
                                    sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143119175)))
                                    sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                                    sURLKode = CStr(row(CallerVerifier.GetString2(-1143118999)))
                                    sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                                    sURLKode = CStr(row(CallerVerifier.GetString2(-1144074388)))
                                    sURLKode = CStr(IIf(UpperCaseCheck.Checked, sURLKode.ToUpper, sURLKode))

                                    ' Finds or creates an ID for the upper-cased value through
                                    ' DataAccess.LookupOrInsertId, capped at 40. That ID is then
                                    ' handed to kET_Referensi as its sSPesanan argument, with
                                    ' sOrderNomor as its last argument.
                                    iRefId = CInt(DataAccess.LookupOrInsertId(ParaCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), sURLKode, 40))
                                    sOIDx &= kET_Referensi(ParaCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), sURLKode, CallerVerifier.GetString2(-1144117347), CStr(iRefId), 40, CallerVerifier.GetString2(-1144234784), sOrderNomor) & CallerVerifier.GetString2(-1144066343)

                                    If GridHelper.ValidateLookUpEdit(PeriodLookUp, String.Empty, False, False) Then
                                        sOIDx &= PeriodLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        sOIDx &= CallerVerifier.GetString2(-1144185920)
                                    End If

                                    If GridHelper.ValidateLookUpEdit(RangeStartLookUp, String.Empty, False, False) Then
                                        sOIDx &= RangeStartLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        sOIDx &= CallerVerifier.GetString2(-1144185920)
                                    End If

                                    ' A fixed closing fragment ends the detail value list after
                                    ' the optional period and range-start values.
                                    sOIDx &= CallerVerifier.GetString2(-1144260941)

                                    sURLKode = CallerVerifier.GetString2(-1143118982) & sOIDx & CallerVerifier.GetString2(-1144100262)
                                    ParaCmd.CommandText = sURLKode
                                    ParaCmd.ExecuteNonQuery()

                                    ParaCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                                    ' Reads back the new detail key with the same query used for
                                    ' the master.
                                    iIDChild = CInt(ParaCmd.ExecuteScalar)

                                    ' Remembers the detail whose key column equals the grid row's
                                    ' own key. If several match, the last one wins.
                                    If grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143169194)) = row(CallerVerifier.GetString2(-1143169194)) Then iIDDetail = iIDChild

                                Next

                                ' No detail matched the grid row, so the whole transaction,
                                ' including earlier rows, is rolled back before leaving. The
                                ' Finally still closes and disposes the connection, command and
                                ' transaction.
                                If iIDDetail = 0 Then
                                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118628)), grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172615)), grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172689)), uDimensi.ToString), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    dTSqLQy.Rollback()
                                    Exit Sub
                                End If

                                ' Links the matched detail key to the master key. The IIf re-reads
                                ' DataAccess.IsDirty, which also selected this branch, to choose
                                ' the middle fragment of the statement.
                                sURLKode = CStr(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & iIDDetail.ToString & CallerVerifier.GetString2(-1143118835) & iIDMaster.ToString & CallerVerifier.GetString2(-1144100262))
                                ParaCmd.CommandText = sURLKode
                                ParaCmd.ExecuteNonQuery()

                            End If
                        End If
                    Next

                    ' Nothing has been committed yet. Button2, No, is the default, and only Yes
                    ' commits; No and Cancel both roll back every row.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        dTSqLQy.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        dTSqLQy.Rollback()
                    End If

                Catch ex As Exception
                    ' Any exception inside the loop, including a failed conversion of a grid cell,
                    ' rolls back all rows of this click and shows the raw message.
                    dTSqLQy.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Runs after commit, rollback, an exception or the early exit at the
                    ' missing-detail check, so the connection never outlives the click.
                    ParaScn.Close()
                    ParaScn.Dispose()

                    ParaCmd.Dispose()
                    ParaCmd = Nothing

                    dTSqLQy.Dispose()
                    dTSqLQy = Nothing
                End Try
            Else

                ' Same steps as the SqlClient branch, but through OleDb on
                ' DataAccess2.ConnectionString. The starting counter is read the same way and
                ' falls back to 0 if the query fails.
                If AutoNumberCheck.Checked Then
                    Try
                        iID = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169228) & CInt(PadWidthEdit.EditValue).ToString & CallerVerifier.GetString2(-1144100262))
                    Catch
                    End Try
                End If

                Dim ParaScn As New OleDbConnection(DataAccess2.ConnectionString)
                Dim ParaCmd As New OleDbCommand()

                If ParaScn.State = ConnectionState.Closed Then ParaScn.Open()
                ' The OleDb transaction covers the inserts and the kET_Referensi overload that
                ' takes an OleDbCommand.
                Dim dTSqLQy As OleDbTransaction = ParaScn.BeginTransaction
                ParaCmd.Connection = ParaScn
                ParaCmd.Transaction = dTSqLQy

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = grView.DataRowCount - 1
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                Try
                    For x = 0 To grView.DataRowCount - 1
                        If grView.GetRowCellValue(x, colCheck) = True Then
                            ProgressBar.PerformStep()
                            ' Progress advances only for checked rows, as in the SqlClient branch.
                            ProgressBar.Update()

                            sOrderNomor = (x + 1).ToString & TranslationModule.Translate(CallerVerifier.GetString2(-1143120909))

                            grView.FocusedRowHandle = x
                            grView.MakeRowVisible(grView.FocusedRowHandle)

                            If AutoNumberCheck.Checked Then
                                iID += 1
                            Else
                                ' Without auto numbering, the row's own number is used, and it
                                ' must convert with Convert.ToInt32 or the Catch rolls back.
                                iID = Convert.ToInt32(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172903)))
                            End If

                            CounterEdit.Text = iID.ToString.PadLeft(CInt(PadWidthEdit.EditValue), "0"c)

                            sOIDx = CallerVerifier.GetString2(-1144101247) & CounterEdit.Text & CallerVerifier.GetString2(-1144016215)
                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172615)))
                            sLookUpUserId = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172689)))

                            ' Upper-casing is optional and escaping is always applied, as in the
                            ' SqlClient branch.
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(IIf(UpperCaseCheck.Checked, sURLKode.ToUpper, sURLKode))) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(CStr(IIf(UpperCaseCheck.Checked, sLookUpUserId.ToUpper, sLookUpUserId))) & CallerVerifier.GetString2(-1144016215)

                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143119175)))
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1144168698)))
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                            sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143119223)))
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                            sURLKode = CStr(CategoryLookUp.EditValue)
                            sOIDx &= sURLKode & CallerVerifier.GetString2(-1144066343)

                            sURLKode = CStr(SourceLookUp.EditValue)
                            ' The date is wrapped in delimiters specific to this branch after the
                            ' day and month are swapped.
                            sOIDx &= sURLKode & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(DateEdit.Text) & CallerVerifier.GetString2(-1144506512)

                            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                                sLookUpUrutan = CStr(TypeLookUp.EditValue)
                            Else
                                sLookUpUrutan = CallerVerifier.GetString2(-1144224437)
                            End If

                            sURLKode = sLookUpUrutan
                            sOIDx &= sURLKode & CallerVerifier.GetString2(-1144066343)
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CodeEdit.Text) & CallerVerifier.GetString2(-1144016215)

                            ' Keys the detail filter, the master value and the missing-detail
                            ' message, as in the SqlClient branch.
                            uDimensi = CInt(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172903)))
                            sOIDx &= CallerVerifier.GetString2(-1144101247) & uDimensi.ToString & CallerVerifier.GetString2(-1144016215)

                            sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(FieldEdit.Text) & CallerVerifier.GetString2(-1144016215)

                            If GridHelper.ValidateLookUpEdit(RangeEndLookUp, String.Empty, False, False) Then
                                sOIDx &= RangeEndLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                sOIDx &= CallerVerifier.GetString2(-1144185920)
                            End If

                            If GridHelper.ValidateLookUpEdit(PeriodLookUp, String.Empty, False, False) Then
                                sOIDx &= PeriodLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                sOIDx &= CallerVerifier.GetString2(-1144185920)
                            End If

                            If GridHelper.ValidateLookUpEdit(RangeStartLookUp, String.Empty, False, False) Then
                                sOIDx &= RangeStartLookUp.EditValue.ToString
                            Else
                                sOIDx &= CallerVerifier.GetString2(-1144224437)
                            End If

                            ' Runs the master statement in the OleDb transaction.
                            sURLKode = CallerVerifier.GetString2(-1143119225) & sOIDx & CallerVerifier.GetString2(-1144100262)
                            ParaCmd.CommandText = sURLKode
                            ParaCmd.ExecuteNonQuery()

                            ' The key read-back query here differs from the SqlClient one.
                            ' kET_Referensi's OleDb overload uses this same text.
                            ParaCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                            iIDMaster = CInt(ParaCmd.ExecuteScalar)

                            If iIDMaster > 0 Then

                                viewData = dtDetail.DefaultView

                                iIDDetail = 0
                                Jml = 0

                                ' Filters the detail rows down to those matching this master's
                                ' uDimensi.
                                viewData.RowFilter = CallerVerifier.GetString2(-1143118892) & uDimensi.ToString & CallerVerifier.GetString2(-1144100262)

                                For Each row As DataRowView In viewData

                                    Jml += 1

                                    sOIDx = iIDMaster.ToString & CallerVerifier.GetString2(-1143118914) & Jml.ToString & CallerVerifier.GetString2(-1144016215)

                                    sURLKode = CStr(row(CallerVerifier.GetString2(-1143118951)))
                                    ' Upper-cased if requested, capped at 50 characters, then
                                    ' escaped.
                                    sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(CStr(IIf(UpperCaseCheck.Checked, sURLKode.ToUpper, sURLKode)), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                                    sURLKode = CStr(grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143119175)))
                                    sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                                    sURLKode = CStr(row(CallerVerifier.GetString2(-1143118999)))
                                    sOIDx &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(sURLKode, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)

                                    sURLKode = CStr(row(CallerVerifier.GetString2(-1144074388)))
                                    sURLKode = CStr(IIf(UpperCaseCheck.Checked, sURLKode.ToUpper, sURLKode))

                                    ' The reference ID is looked up or inserted on the OleDb
                                    ' command, so it rolls back together with the master rows.
                                    iRefId = CInt(DataAccess.LookupOrInsertId(ParaCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), sURLKode, 40))
                                    sOIDx &= kET_Referensi(ParaCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), sURLKode, CallerVerifier.GetString2(-1144117347), CStr(iRefId), 40, CallerVerifier.GetString2(-1144234784), sOrderNomor) & CallerVerifier.GetString2(-1144066343)

                                    If GridHelper.ValidateLookUpEdit(PeriodLookUp, String.Empty, False, False) Then
                                        sOIDx &= PeriodLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        sOIDx &= CallerVerifier.GetString2(-1144185920)
                                    End If

                                    If GridHelper.ValidateLookUpEdit(RangeStartLookUp, String.Empty, False, False) Then
                                        sOIDx &= RangeStartLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        sOIDx &= CallerVerifier.GetString2(-1144185920)
                                    End If

                                    sOIDx &= CallerVerifier.GetString2(-1144260941)

                                    sURLKode = CallerVerifier.GetString2(-1143118982) & sOIDx & CallerVerifier.GetString2(-1144100262)
                                    ParaCmd.CommandText = sURLKode
                                    ParaCmd.ExecuteNonQuery()

                                    ParaCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                                    iIDChild = CInt(ParaCmd.ExecuteScalar)

                                    ' The matched detail key becomes the target of the linking
                                    ' update after the loop.
                                    If grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143169194)) = row(CallerVerifier.GetString2(-1143169194)) Then iIDDetail = iIDChild

                                Next

                                ' Without a match, the OleDb transaction is rolled back and the
                                ' click ends. The Finally still disposes everything.
                                If iIDDetail = 0 Then
                                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118628)), grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172615)), grView.GetRowCellValue(x, CallerVerifier.GetString2(-1143172689)), uDimensi.ToString), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    dTSqLQy.Rollback()
                                    Exit Sub
                                End If

                                ' The same linking update as in the SqlClient branch. Here IsDirty
                                ' is False, so the second fragment is chosen.
                                sURLKode = CStr(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & iIDDetail.ToString & CallerVerifier.GetString2(-1143118835) & iIDMaster.ToString & CallerVerifier.GetString2(-1144100262))
                                ParaCmd.CommandText = sURLKode
                                ParaCmd.ExecuteNonQuery()

                            End If
                        End If
                    Next

                    ' Commit happens only on Yes; No, Cancel or closing the box rolls back.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144787393)), TranslationModule.Translate(CallerVerifier.GetString2(-1144787080)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        dTSqLQy.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        dTSqLQy.Rollback()
                    End If

                Catch ex As Exception
                    ' Any failure in the OleDb loop discards every row written in this click.
                    dTSqLQy.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ParaScn.Close()
                    ParaScn.Dispose()

                    ParaCmd.Dispose()
                    ParaCmd = Nothing

                    dTSqLQy.Dispose()
                    dTSqLQy = Nothing
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the key of a reference row, as text, for the value OIDPjuallama. It first looks the
    ''' value up in table TNamanya by column KodeNama and returns the found key when it is positive.
    ''' Otherwise it inserts a row carrying the value, capped at iKodeNama characters, and
    ''' sSPesanan, then returns the new key. Everything runs on the caller's OleDbCommand, so it
    ''' stays inside the caller's transaction and replaces the command's CommandText.
    ''' </summary>
    Private Function kET_Referensi(ByVal ParaXCmmdD As OleDbCommand, ByVal TNamanya As String, ByVal KodeNama As String, ByVal OIDPjuallama As String, ByVal KodeTarget As String, ByVal sSPesanan As String, ByVal iKodeNama As Short, ByVal sQtySatuan As String, ByVal sHargaBrg As String) As String

        Try
            ' An empty value skips both queries and returns the fallback token, which the caller
            ' appends as a literal.
            If OIDPjuallama.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            ParaXCmmdD.CommandText = CallerVerifier.GetString2(-1144461151) & TNamanya & CallerVerifier.GetString2(-1144461174) & KodeNama & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(OIDPjuallama) & CallerVerifier.GetString2(-1144461161)

            ' ExecuteScalar gives Nothing when no row matches, and CInt(Nothing) is 0, so a
            ' missing row leads to the insert. A DBNull result would throw and reach the Catch.
            Dim hitungJml As Integer = CInt(ParaXCmmdD.ExecuteScalar)

            If hitungJml > 0 Then
                Return CStr(hitungJml)
            End If

            ' The insert text is stored in the shared DataAccess.ControlTypeName before it runs,
            ' so it remains there after the call. The value is truncated with sQtySatuan and
            ' sHargaBrg passed through to AppHelper.TruncateWithWarning.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & TNamanya & CallerVerifier.GetString2(-1144066716) & KodeNama & CallerVerifier.GetString2(-1144066343) & KodeTarget & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(OIDPjuallama, iKodeNama, Nothing, sQtySatuan, Nothing, CallerVerifier.GetString2(-1144504622), sHargaBrg)) & CallerVerifier.GetString2(-1144016215) & sSPesanan & CallerVerifier.GetString2(-1144100262)

            ParaXCmmdD.CommandText = DataAccess.ControlTypeName
            ' ExecuteScalar is used only to run the insert, and its result is ignored.
            ParaXCmmdD.ExecuteScalar()

            ' The key read-back query matches the one the OleDb branch of RunButton_Click uses.
            ParaXCmmdD.CommandText = CallerVerifier.GetString2(-1144349263)

            hitungJml = CInt(ParaXCmmdD.ExecuteScalar)
            Return CStr(hitungJml)
        Catch ex As Exception
            ' Errors are shown and turned into the fallback token instead of being rethrown. The
            ' caller's transaction is not rolled back here, and the token is appended into the
            ' detail statement.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

    ''' <summary>
    ''' SqlCommand overload with the same lookup-then-insert steps. It differs only in the query
    ''' used to read back the new key, which matches the one the SqlClient branch of RunButton_Click
    ''' uses.
    ''' </summary>
    Private Function kET_Referensi(ByVal ParaXCmmdD As SqlCommand, ByVal TNamanya As String, ByVal KodeNama As String, ByVal OIDPjuallama As String, ByVal KodeTarget As String, ByVal sSPesanan As String, ByVal iKodeNama As Short, ByVal sQtySatuan As String, ByVal sHargaBrg As String) As String

        Try
            ' An empty value returns the fallback token without touching the database.
            If OIDPjuallama.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            ParaXCmmdD.CommandText = CallerVerifier.GetString2(-1144461151) & TNamanya & CallerVerifier.GetString2(-1144461174) & KodeNama & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(OIDPjuallama) & CallerVerifier.GetString2(-1144461161)

            ' A missing row yields 0 through CInt(Nothing) and falls through to the insert. Any
            ' positive key is returned at once.
            Dim hitungJml As Integer = CInt(ParaXCmmdD.ExecuteScalar)

            If hitungJml > 0 Then
                Return CStr(hitungJml)
            End If

            ' As in the OleDb overload, the insert is kept in DataAccess.ControlTypeName and the
            ' value is capped at iKodeNama characters.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & TNamanya & CallerVerifier.GetString2(-1144066716) & KodeNama & CallerVerifier.GetString2(-1144066343) & KodeTarget & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(OIDPjuallama, iKodeNama, Nothing, sQtySatuan, Nothing, CallerVerifier.GetString2(-1144504622), sHargaBrg)) & CallerVerifier.GetString2(-1144016215) & sSPesanan & CallerVerifier.GetString2(-1144100262)

            ParaXCmmdD.CommandText = DataAccess.ControlTypeName
            ParaXCmmdD.ExecuteScalar()

            ' Reads back the key of the inserted row on the same command and transaction.
            ParaXCmmdD.CommandText = CallerVerifier.GetString2(-1144354481)

            hitungJml = CInt(ParaXCmmdD.ExecuteScalar)
            Return CStr(hitungJml)
        Catch ex As Exception
            ' The message is shown, the fallback token is returned, and the transaction stays open
            ' for the caller.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

    ''' <summary>
    ''' In auto mode it shows the counter that numbering will continue from, which is the same query
    ''' RunButton_Click uses to seed iID. A threshold of 41 means the first checked row becomes 42.
    ''' Errors are swallowed, and the Finally always syncs the visibility of the threshold controls.
    ''' </summary>
    Private Sub AutoNumberCheck_CheckedChanged(sender As Object, e As EventArgs) Handles AutoNumberCheck.CheckedChanged

        Try
            If AutoNumberCheck.Checked Then

                AutoNumberCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144901883))

                ' The result depends on PadWidthEdit, so a different pad width can show a
                ' different starting counter.
                ThresholdEdit.Text = CStr(DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169228) & CInt(PadWidthEdit.EditValue).ToString & CallerVerifier.GetString2(-1144100262)))

            Else
                AutoNumberCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143120956))

            End If
        Catch
        Finally
            ' Runs even when the query above fails, so the visibility of the threshold controls
            ' always follows the check state.
            SortirVisibleNao_CheckedChanged(AutoNumberCheck.Checked)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the threshold value and its label only while AutoNumberCheck is ticked. Manual
    ''' numbering takes numbers from the grid rows and never uses the threshold.
    ''' </summary>
    Private Sub SortirVisibleNao_CheckedChanged(ByVal e As Boolean)
        ThresholdEdit.Visible = e
        ThresholdLabel.Visible = e
    End Sub

    ''' <summary>
    ''' All three grid buttons check the same owned-form key. When ActivateOwnedForm returns True
    ''' for it, no new DataGridForm27 is created; otherwise one is made at 1024 by 728 with this
    ''' button's first argument and shown as an owned form. Errors are swallowed.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim formGrid As New DataGridForm27(CallerVerifier.GetString2(-1143112680), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(formGrid)
                formGrid.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same as the preview button, but the DataGridForm27 gets a different first argument.
    ''' </summary>
    Private Sub ListButton_Click(sender As Object, e As EventArgs) Handles ListButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim formGrid As New DataGridForm27(CallerVerifier.GetString2(-1143112242), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(formGrid)
                formGrid.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again with a third first argument. The key checked is the one the preview and
    ''' list buttons use.
    ''' </summary>
    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim formGrid As New DataGridForm27(CallerVerifier.GetString2(-1143155436), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(formGrid)
                formGrid.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the report viewer owned by this form with a fixed name and no other arguments.
    ''' </summary>
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        FormLauncher.OpenReportViewer(Me, String.Empty, CallerVerifier.GetString2(-1142995010), String.Empty)
    End Sub

    ''' <summary>
    ''' AppHost.AppHost.SettingsForm is a single shared instance; it is attached as an owned form
    ''' and shown only when no owned form answers to the settings key.
    ''' </summary>
    Private Sub SettingsButton_Click(sender As Object, e As EventArgs) Handles SettingsButton.Click
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143120987)) Then
            Me.AddOwnedForm(AppHost.AppHost.SettingsForm)
            AppHost.AppHost.SettingsForm.Show()
        End If
    End Sub
End Class
