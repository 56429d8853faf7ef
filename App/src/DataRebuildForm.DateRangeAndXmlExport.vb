' Fills two date editors from database scalar queries, then exports rows as an indented UTF-8 XML
' document to a file path typed on the form. ShowEarliestDate and ShowLatestDate each fold four
' query results into one bound, starting from a seed date. ValidateDateRange later checks the two
' editors they fill. ExportToXml drives the export: it rebuilds the shared DataTable fields,
' validates the range and writes a header element. When details are requested, it also writes one
' item element per usable code row with its matching mapping rows, and collects the reasons for
' skipped rows in _validationLog.
Imports System.IO
Imports System.Xml
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataRebuildForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Number of comma-separated entries in PageCheckCombo's value. UpdateSelectionCount sets it,
    ''' and IsItemCountUnchanged compares it with the combo's total item count.
    ''' </summary>
    Private _lastItemCount As Integer
    ''' <summary>
    ''' Compared by IsOtherItemCountUnchanged with ProductCheckCombo's item count.
    ''' </summary>
    Private _lastOtherItemCount As Integer
    ''' <summary>
    ''' Only its first row is read, for one header field and one per-item field, so the export needs
    ''' at least one row here.
    ''' </summary>
    Private _gateTable As DataTable
    ''' <summary>
    ''' Drives the item loop: each row becomes either one item element or one message in
    ''' _validationLog.
    ''' </summary>
    Private _codeTable As DataTable
    ''' <summary>
    ''' Scanned in full once per exported item to find the rows whose key matches that item's key
    ''' column.
    ''' </summary>
    Private _mappingTable As DataTable
    ''' <summary>
    ''' Searched by a mapping's integer id to build that mapping's description text.
    ''' </summary>
    Private _lookupTable As DataTable
    ''' <summary>
    ''' Reset at the start of each export and appended to for every code row that fails one of the
    ''' three item checks. It is shown in NotesMemo when range validation fails.
    ''' </summary>
    Private _validationLog As String

    ''' <summary>
    ''' Ajusta max date
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowEarliestDate()
        ' Despite its name, keeps the largest of four query results. It starts from a seed date,
        ' runs four scalar queries in turn and replaces the bound whenever a non-null result is
        ' later. Example: seed S with results DBNull, S+2 days, S+5 days and DBNull ends at S+5
        ' days. Colour and value are set only after all four queries, so any exception leaves
        ' MaxDateEdit untouched, and the empty Catch swallows it.
        Try
            Dim dateLimit As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            ' Each query is first stored in the shared DataAccess.ControlTypeName and then passed
            ' to ExecuteScalarObject, so that field is left holding the last of the four.
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                ' The Object comparison is resolved at run time, so a non-null result must be
                ' comparable with a date. A DBNull result is skipped and never moves the bound.
                If value > dateLimit Then
                    dateLimit = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > dateLimit Then
                    dateLimit = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143488660)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > dateLimit Then
                    dateLimit = value
                End If
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502549)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > dateLimit Then
                    dateLimit = value
                End If
            End If

            ' AliceBlue means no query moved the bound past the seed: all results were null, or
            ' none was later, or a result only equalled the seed. Azure means at least one result
            ' did move it.
            If dateLimit = CDate(CallerVerifier.GetString2(-1144842496)) Then MaxDateEdit.BackColor = Color.AliceBlue Else MaxDateEdit.BackColor = Color.Azure
            MaxDateEdit.EditValue = dateLimit
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Ajusta min date
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowLatestDate()
        ' Mirror of ShowEarliestDate that keeps the smallest result: a non-null value replaces the
        ' bound only when it is earlier. Example: seed S with results S-3 days, DBNull, S-1 day
        ' and S-7 days ends at S-7 days and colours EndDateEdit Azure. As there, any failure is
        ' swallowed and leaves EndDateEdit unchanged.
        Try
            Dim dateLimit As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < dateLimit Then
                    dateLimit = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < dateLimit Then
                    dateLimit = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143504665)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < dateLimit Then
                    dateLimit = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502126)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < dateLimit Then
                    dateLimit = value
                End If
            End If

            ' The colour is chosen by comparing with a fresh conversion of the same seed string,
            ' so AliceBlue marks a bound that no query lowered.
            If dateLimit = CDate(CallerVerifier.GetString2(-1144841779)) Then EndDateEdit.BackColor = Color.AliceBlue Else EndDateEdit.BackColor = Color.Azure
            EndDateEdit.EditValue = dateLimit
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when both editors hold a date and the end editor is not later than the max
    ''' editor; equal dates pass. The checks run in order and stop at the first failure, so the user
    ''' sees one warning at a time. Any exception is shown as an error and counted as invalid.
    ''' </summary>
    Private Function ValidateDateRange() As Boolean

        Try

            ' An empty date editor reads as Date.MinValue, so that value is treated as not filled
            ' in.
            If EndDateEdit.DateTime = Date.MinValue Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491400)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ElseIf MaxDateEdit.DateTime = Date.MinValue Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491565)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ElseIf EndDateEdit.DateTime > MaxDateEdit.DateTime Then
                ' Reached only when both dates are set, so this comparison never involves an unset
                ' value.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End If

            Return True

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Sub OpenOptionsDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog is given PageCheckCombo so it can work on that control. AddOwnedForm ties it
        ' to this form, ShowDialog blocks until it closes, and Dispose releases it afterwards.
        Dim dialog As New SelectionForm3(String.Empty, 1024, 728, String.Empty, PageCheckCombo, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(dialog)
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub

    ''' <summary>
    ''' Runs whenever PageCheckCombo's value changes, keeping _lastItemCount and FooterLabel in step
    ''' with the current selection; errors are swallowed.
    ''' </summary>
    Private Sub UpdateSelectionCount(ByVal sender As Object, ByVal e As EventArgs) Handles PageCheckCombo.EditValueChanged
        Try
            Dim count As Integer
            ' An empty value gives 0. Split on an empty string would return one element and so
            ' report 1.
            If PageCheckCombo.EditValue = String.Empty Then
                count = 0
            Else
                ' Counts comma-separated entries: "a,b,c" gives 3. Empty entries between two
                ' adjacent commas are counted too.
                count = PageCheckCombo.EditValue.ToString.Split(","c).Length
            End If
            ' Stored for IsItemCountUnchanged; the footer shows the same count after a translated
            ' caption.
            _lastItemCount = count
            FooterLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)), count)
            PageCheckCombo.RefreshEditValue()
        Catch
        End Try
    End Sub

    Private Function IsItemCountUnchanged() As Boolean
        ' True when the last counted selection has as many entries as the combo has items, for
        ' example 5 entries for 5 items. An empty list with nothing selected also counts as
        ' unchanged.
        If Me.PageCheckCombo.Properties.Items.Count = _lastItemCount Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function IsOtherItemCountUnchanged() As Boolean

        ' Same test for ProductCheckCombo against _lastOtherItemCount.
        If Me.ProductCheckCombo.Properties.Items.Count = _lastOtherItemCount Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Handles the Click of the control named CancelButton and performs the whole export. The
    ''' button stays disabled until the Finally block re-enables it. That also stops a second click
    ''' from starting another export while Application.DoEvents runs inside the item loop.
    ''' </summary>
    Private Sub ExportToXml(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Me.CancelButton.Enabled = False


        Try
            Try

                ' A False result ends the export after a 10-second alert. An exception here is
                ' only shown, and the export goes on with whatever the tables then hold.
                If Not RebuildTables() Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143704018)), 10000)
                    Exit Sub
                End If

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

            ' Cleared before validation so the log holds only messages from this run.
            _validationLog = String.Empty
            Try
                ' Invalid dates stop the export. An exception inside this block is swallowed and
                ' the export continues.
                If Not ValidateDateRange() Then
                    Me.NotesMemo.Text = _validationLog
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143703669)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch
            End Try

            'cria um novo documento xml na memória
            Dim stream As New MemoryStream
            ' Writes into memory first, so the target file is not touched until the whole document
            ' is built and read back.
            Dim writer As New XmlTextWriter(stream, System.Text.Encoding.UTF8)
            'usa indentação de 2 espaços
            writer.WriteStartDocument()
            ' Formatting is set before any element is written, so every element gets indented.
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2
            ' Opens the root element and then the header element. The header's children are fixed
            ' strings, the application version, today's date, the two editor texts as displayed
            ' and one value from _gateTable.
            writer.WriteStartElement(CallerVerifier.GetString2(-1143673319))
            writer.WriteStartElement(CallerVerifier.GetString2(-1143672854))
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672837), CallerVerifier.GetString2(-1144518613), String.Empty, String.Empty, False)
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1144515724), String.Format(CallerVerifier.GetString2(-1144166564), AppHost.ProductInfo.Info.Version.ToString), String.Empty, String.Empty, False)
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672843), CallerVerifier.GetString2(-1143672870), String.Empty, String.Empty, False)
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672880), Format(Today, CallerVerifier.GetString2(-1144116678)), String.Empty, String.Empty, False)
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672923), EndDateEdit.Text, String.Empty, String.Empty, False)
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672950), MaxDateEdit.Text, String.Empty, String.Empty, False)
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672935), CallerVerifier.GetString2(-1144099316), String.Empty, String.Empty, False)
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672984), CallerVerifier.GetString2(-1144101506), String.Empty, String.Empty, False)
            ' Reads row 0 of _gateTable. An empty table throws here, and since the outer Try has
            ' no Catch, the exception leaves ExportToXml after the Finally block runs.
            AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672961), _gateTable.Rows(0)(CallerVerifier.GetString2(-1144106143)), String.Empty, String.Empty, False)
            writer.WriteEndElement()

            ' Opens the item list element. It is closed after the loop even when details are off,
            ' so in that case the document holds an empty list.
            writer.WriteStartElement(CallerVerifier.GetString2(-1143672971))

            ' Counts only items actually written, so numbering has no gaps. For code rows A
            ' (valid), B (failing the first check) and C (valid), A gets 1, C gets 2 and B goes to
            ' the log.
            Dim itemIndex As Integer = 0
            If IncludeDetailsCheck.Checked Then
                ' Both tables must exist for any item to be written; otherwise the list stays
                ' empty.
                If _codeTable IsNot Nothing And _mappingTable IsNot Nothing Then

                    LoadProgressBar.Properties.Step = 1
                    LoadProgressBar.Properties.PercentView = True
                    ' The bar has one step per code row, including rows that end up skipped, so it
                    ' reaches its maximum exactly when the loop ends.
                    LoadProgressBar.Properties.Maximum = _codeTable.Rows.Count
                    LoadProgressBar.Properties.Minimum = 0
                    LoadProgressBar.EditValue = 0

                    For Each row As DataRow In _codeTable.Rows
                        ' Stepping before processing means the caption shows the 1-based position
                        ' of the current row against the total, e.g. 1 of 40 for the first row.
                        LoadProgressBar.PerformStep() : LoadProgressBar.Update()
                        ProgressCaptionLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703752)), LoadProgressBar.EditValue, LoadProgressBar.Properties.Maximum)
                        ' Three checks decide whether a row becomes an item: a non-zero value in
                        ' the first column, then two non-empty columns. Each failure appends its
                        ' own translated message to _validationLog instead of writing XML.
                        If row(CallerVerifier.GetString2(-1143703297)) <> 0 Then
                            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703360))) = False Then
                                If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143703338))) = False Then
                                    itemIndex += 1
                                    writer.WriteStartElement(CallerVerifier.GetString2(-1143673019))
                                    AppHelper.WriteIntXmlElement(writer, CallerVerifier.GetString2(-1143673003), itemIndex, String.Empty, String.Empty)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143673044), row(CallerVerifier.GetString2(-1143703297)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143673025), Format(row(CallerVerifier.GetString2(-1144099425)), CallerVerifier.GetString2(-1144116678)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143673079), row(CallerVerifier.GetString2(-1144104207)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143673057), _gateTable.Rows(0)(CallerVerifier.GetString2(-1144098548)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672598), String.Empty, String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672583), row(CallerVerifier.GetString2(-1144105497)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672631), String.Empty, String.Empty, String.Empty, False)
                                    ' This child always gets the constant 1.
                                    AppHelper.WriteIntXmlElement(writer, CallerVerifier.GetString2(-1143672609), 1, String.Empty, String.Empty)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672660), String.Empty, String.Empty, String.Empty, False)

                                    ' Sub-element holding the same row column twice, some blank
                                    ' fields, and two columns written under their own column
                                    ' names.
                                    writer.WriteStartElement(CallerVerifier.GetString2(-1143672642))
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672691), row(CallerVerifier.GetString2(-1144110755)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672688), String.Empty, String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672732), String.Empty, String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672758), row(CallerVerifier.GetString2(-1144110755)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672738), String.Empty, String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1144102524), row(CallerVerifier.GetString2(-1144102524)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1144102554), row(CallerVerifier.GetString2(-1144102554)), String.Empty, String.Empty, False)
                                    writer.WriteEndElement()

                                    writer.WriteStartElement(CallerVerifier.GetString2(-1143672798))
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672771), CallerVerifier.GetString2(-1143074931), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672820), row(CallerVerifier.GetString2(-1143672804)), String.Empty, String.Empty, False)
                                    Dim taxCode As Integer = CInt(row(CallerVerifier.GetString2(-1144909681)) - 1)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672350), row(CallerVerifier.GetString2(-1144909681)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672332), row(CallerVerifier.GetString2(-1143672357)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672403), row(CallerVerifier.GetString2(-1144102463)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672388), row(CallerVerifier.GetString2(-1144328328)), String.Empty, String.Empty, False)
                                    ' A value of 3 in this column is written as 0; any other value
                                    ' is written as its integer, so 1 stays 1. The next element
                                    ' applies the same rule.
                                    If row(CallerVerifier.GetString2(-1144293758)) = 3 Then taxCode = 0 Else taxCode = CInt(row(CallerVerifier.GetString2(-1144293758)))
                                    AppHelper.WriteIntXmlElement(writer, CallerVerifier.GetString2(-1143672448), taxCode, String.Empty, String.Empty)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672427), String.Empty, String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672456), String.Empty, String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672500), row(CallerVerifier.GetString2(-1144117404)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672496), row(CallerVerifier.GetString2(-1144117347)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672537), row(CallerVerifier.GetString2(-1144117398)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672521), row(CallerVerifier.GetString2(-1144333234)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672549), row(CallerVerifier.GetString2(-1144181363)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672081), row(CallerVerifier.GetString2(-1143703338)), String.Empty, String.Empty, False)
                                    writer.WriteEndElement()

                                    writer.WriteStartElement(CallerVerifier.GetString2(-1143672078))
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672771), CallerVerifier.GetString2(-1143074931), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672332), row(CallerVerifier.GetString2(-1143672121)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672403), CallerVerifier.GetString2(-1143672149) & row(CallerVerifier.GetString2(-1144181384)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672388), row(CallerVerifier.GetString2(-1144328328)), String.Empty, String.Empty, False)
                                    If row(CallerVerifier.GetString2(-1144293758)) = 3 Then taxCode = 0 Else taxCode = CInt(row(CallerVerifier.GetString2(-1144293758)))
                                    AppHelper.WriteIntXmlElement(writer, CallerVerifier.GetString2(-1143672448), taxCode, String.Empty, String.Empty)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672500), row(CallerVerifier.GetString2(-1144117404)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672496), row(CallerVerifier.GetString2(-1144117347)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672537), row(CallerVerifier.GetString2(-1144117398)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672521), row(CallerVerifier.GetString2(-1144333234)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672549), row(CallerVerifier.GetString2(-1144181363)), String.Empty, String.Empty, False)
                                    AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672138), CallerVerifier.GetString2(-1144099316), String.Empty, String.Empty, False)
                                    writer.WriteEndElement()

                                    writer.WriteStartElement(CallerVerifier.GetString2(-1143672161))
                                    ' Counts every matching mapping row, including ones skipped
                                    ' for missing data, so numbers can have gaps. Matches M1
                                    ' (complete), M2 (missing a field) and M3 (complete) are
                                    ' written as 1 and 3.
                                    Dim mappingIndex As Integer = 0
                                    For Each mapRow As DataRow In _mappingTable.Rows
                                        ' Matches are found by scanning all of _mappingTable for
                                        ' each item, so the work grows with item count times
                                        ' mapping count.
                                        If mapRow(CallerVerifier.GetString2(-1144746660)) = row(CallerVerifier.GetString2(-1144279418)) Then
                                            mappingIndex += 1
                                            ' A matching row is written only when both of these
                                            ' columns hold a value.
                                            If Not AppHelper.IsNullOrEmptyValue(mapRow(CallerVerifier.GetString2(-1143382262))) And Not AppHelper.IsNullOrEmptyValue(mapRow(CallerVerifier.GetString2(-1143398230))) Then
                                                writer.WriteStartElement(CallerVerifier.GetString2(-1143672216))
                                                AppHelper.WriteIntXmlElement(writer, CallerVerifier.GetString2(-1143672198), mappingIndex, String.Empty, String.Empty)
                                                AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672204), mapRow(CallerVerifier.GetString2(-1143382262)), String.Empty, String.Empty, False)
                                                ' Joins one mapping column, a separator string and
                                                ' the _lookupTable value found by this mapping's
                                                ' integer id, after passing that value through
                                                ' TextUtil.Truncate with a length of 30.
                                                Dim description As String = CStr(mapRow(CallerVerifier.GetString2(-1144125052)) & CallerVerifier.GetString2(-1143672230) & TextUtil.Truncate(SqlClauseBuilder.FindRowValue(_lookupTable, CallerVerifier.GetString2(-1144227789), CInt(mapRow(CallerVerifier.GetString2(-1144484059)))), 30, True))
                                                AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672233), description, String.Empty, String.Empty, False)
                                                AppHelper.WriteDecimalXmlElement(writer, CallerVerifier.GetString2(-1143672284), mapRow(CallerVerifier.GetString2(-1143703405)), String.Empty, String.Empty)
                                                AppHelper.WriteDecimalXmlElement(writer, CallerVerifier.GetString2(-1143672268), mapRow(CallerVerifier.GetString2(-1143703431)), String.Empty, String.Empty)
                                                AppHelper.WriteOptionalXmlElement(writer, CallerVerifier.GetString2(-1143672660), String.Empty, String.Empty, String.Empty, False)
                                                writer.WriteEndElement()
                                            End If
                                        End If
                                    Next
                                    writer.WriteEndElement()

                                    ' Closes the item element opened for this code row, after its
                                    ' mapping list.
                                    writer.WriteEndElement()
                                Else
                                    ' Reached when the third check fails; the message includes the
                                    ' row's identifying column and two more of its values.
                                    _validationLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143703189)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), row(CallerVerifier.GetString2(-1144102463)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ' Reached when the second check fails.
                                _validationLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702794)), row(CallerVerifier.GetString2(-1144246894)), CallerVerifier.GetString2(-1144108132))
                            End If
                        Else
                            ' Reached when the first column is zero.
                            _validationLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143702967)), row(CallerVerifier.GetString2(-1144246894)), row(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1144108132))
                        End If
                        ' Lets the form repaint the progress bar and caption between rows. The
                        ' disabled button keeps a click from starting the export again meanwhile.
                        Application.DoEvents()
                    Next
                End If
            End If
            ' These two calls close the item list and the root element; WriteEndDocument then
            ' closes anything still open.
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndDocument()
            ' Pushes the writer's buffered output into the stream, so the read below sees the
            ' complete document.
            writer.Flush()

            ' The reader is told to detect byte-order marks, so a UTF-8 mark at the start of the
            ' stream is consumed rather than appearing in the string.
            Dim reader = New StreamReader(stream, System.Text.Encoding.UTF8, True)
            ' The writer leaves the position at the end, so it must be rewound first or ReadToEnd
            ' returns nothing.
            stream.Seek(0, SeekOrigin.Begin)
            Dim xmlText As String = reader.ReadToEnd

            AppHelper.GetOrCreateFolder()

            ' The target path comes from SummaryTextEdit; an empty text skips writing the file.
            Dim path As String = SummaryTextEdit.Text

            If path.Length > 0 Then

                AppHelper.WriteTextFileWithEncodingName(path, xmlText, CallerVerifier.GetString2(-1144098366))

            End If
        Finally
            ' Runs on every exit, including the early returns after a failed rebuild or invalid
            ' dates and when an exception escapes. So the button is always re-enabled and the
            ' 5-second alert always appears.
            Me.CancelButton.Enabled = True
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143715854)), 5000)
        End Try
    End Sub

End Class
