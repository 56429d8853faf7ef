' Looks up a text value in a given table and column through a command the caller supplies, and
' when no positive id comes back it runs a second statement built from the truncated value, then
' reads an id with a fixed follow-up query. The SqlClient and OleDb copies differ only in that
' follow-up query and in their error text, and the keyed variants also put keyColumn and keyValue
' into the second statement. All four reuse the caller's command, so they run inside whatever
' transaction the caller bound to it and overwrite its CommandText. The load handler checks
' feature 195, binds three lookups and sets defaults. It then fills _requiredBoxes in a fixed
' order, which the clear and fill-sequence handlers walk by index. Two checkbox handlers tie
' whether a control is enabled to a check state.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class DataEntryForm3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "nonCollectionOrder"
    ''' <summary>
    ''' Returns the id as text, so an Integer such as 42 comes back as "42". An empty value returns
    ''' the shared fallback string at once. Any exception also returns that fallback, after a
    ''' message box. The exception is not rethrown, so a calling loop keeps going and uses the
    ''' fallback in place of an id.
    ''' </summary>
    Private Function SqlFindOrAddRecord(ByVal command As SqlCommand, ByVal tableName As String, ByVal columnName As String, ByVal value As String, ByVal maxLength As Short, ByVal fieldName As String, ByVal formName As String) As String
        Try
            ' A Nothing value throws on Length inside the Try, so it ends in the message-box path
            ' rather than in this early return.
            If value.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            ' Only value passes through AppHelper.EscapeQuotes. tableName and columnName are
            ' spliced in as given, and every shown caller passes fixed strings for them.
            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & columnName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
            ' When no row matches, ExecuteScalar returns Nothing, which converts to 0 and falls
            ' through to the add path. A DBNull result cannot convert to Integer and lands in the
            ' Catch.
            Dim recordId As Integer = command.ExecuteScalar
            ' An id of 0 or below counts as not found, so the value is added.
            If recordId > 0 Then
                Return recordId
            End If
            ' The statement is stored in the shared DataAccess.ControlTypeName before it reaches
            ' the command, so that field holds the last statement built here. The value goes
            ' through AppHelper.TruncateWithWarning with maxLength, the history view and tab,
            ' fieldName and formName.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & columnName & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, HistoryView, fieldName, HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), formName) & CallerVerifier.GetString2(-1144101318)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()
            ' This fixed query must run on the same command, connection and transaction straight
            ' after the add, because its scalar is the id returned. The OleDb copy uses a
            ' different query string at this step.
            command.CommandText = CallerVerifier.GetString2(-1144354481)
            recordId = command.ExecuteScalar()
            Return recordId
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143510769) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    ''' <summary>
    ''' Same steps as SqlFindOrAddRecord through an OleDbCommand; only the follow-up query after the
    ''' add and the message prefix differ.
    ''' </summary>
    Private Function OleDbFindOrAddRecord(ByVal command As OleDbCommand, ByVal tableName As String, ByVal columnName As String, ByVal value As String, ByVal maxLength As Short, ByVal fieldName As String, ByVal formName As String) As String
        Try
            If value.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & columnName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then
                Return recordId
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & columnName & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, HistoryView, fieldName, HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), formName) & CallerVerifier.GetString2(-1144101318)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()
            ' The same follow-up query string that the OleDb save path runs after each of its own
            ' row statements.
            command.CommandText = CallerVerifier.GetString2(-1144349263)
            recordId = command.ExecuteScalar()
            Return recordId
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143510757) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

#End Region
#Region "genericFunctions"


    ''' <summary>
    ''' Like SqlFindOrAddRecord, except that the add also carries keyColumn with keyValue. The
    ''' lookup still matches on columnName alone, so an existing value is returned whatever its key.
    ''' </summary>
    Private Function SqlFindOrAddKeyedRecord(ByVal command As SqlCommand, ByVal tableName As String, ByVal columnName As String, ByVal value As String, ByVal keyColumn As String, ByVal keyValue As String, ByVal maxLength As Short, ByVal fieldName As String, ByVal formName As String) As String
        Try
            If value.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & columnName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then
                Return recordId
            End If
            ' keyValue is compared with the same fallback string these methods return on empty or
            ' failed input. For example, when the parent find-or-add failed and returned that
            ' fallback, no child is added and the fallback is returned again.
            If keyValue = CallerVerifier.GetString2(-1144224437) Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            ' keyValue goes into the statement as given, normally the id text returned by a
            ' preceding find-or-add call.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & columnName & CallerVerifier.GetString2(-1144066343) & keyColumn & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, HistoryView, fieldName, HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), formName) & CallerVerifier.GetString2(-1144016215) & keyValue & CallerVerifier.GetString2(-1144100262)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()
            command.CommandText = CallerVerifier.GetString2(-1144354481)
            recordId = command.ExecuteScalar()
            Return recordId
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143510761) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    ''' <summary>
    ''' OleDb copy of SqlFindOrAddKeyedRecord, with the same fallback rules. Only the follow-up id
    ''' query and the message prefix differ.
    ''' </summary>
    Private Function OleDbFindOrAddKeyedRecord(ByVal command As OleDbCommand, ByVal tableName As String, ByVal columnName As String, ByVal value As String, ByVal keyColumn As String, ByVal keyValue As String, ByVal maxLength As Short, ByVal fieldName As String, ByVal formName As String) As String
        Try
            If value.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & columnName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then
                Return recordId
            End If
            If keyValue = CallerVerifier.GetString2(-1144224437) Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & columnName & CallerVerifier.GetString2(-1144066343) & keyColumn & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, HistoryView, fieldName, HistoryTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), formName) & CallerVerifier.GetString2(-1144016215) & keyValue & CallerVerifier.GetString2(-1144100262)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()
            command.CommandText = CallerVerifier.GetString2(-1144349263)
            recordId = command.ExecuteScalar()
            Return recordId
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143510301) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
#End Region


#Region "formSpecific"
    ''' <summary>
    ''' Runs once the form loads. Setup errors are shown as a timed alert lasting 10000
    ''' milliseconds, and the Finally block translates the form whether setup succeeded or not.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Close is called when feature 195 is not allowed, but the method does not return
            ' here, so the lookup binding and box registration below still run afterwards.
            If Not MainMenuHelper.IsFeatureAllowed(195, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 195 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                MyBase.Close()
            End If

            ' Each lookup's Tag is composed first and then handed to
            ' GridHelper.BindLookUpFromFile, so the Tag keeps the text the binding used. The table
            ' string passed to FormatLabelText here is the same one the save path uses for
            ' location find-or-add.
            IZdtTnam.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(IZdtTnam, IZdtTnam.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)
            ' The FormatLabelText table string is the one the save path uses for unit find-or-add.
            ' The extra field string passed to the binding is the field name the save path gives
            ' for codes.
            IZdtTname.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
            GridHelper.BindLookUpFromFile(IZdtTname, IZdtTname.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)
            IZdtSrc.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(IZdtSrc, IZdtSrc.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' The source lookup starts on the value DataAccess2.GetIntByLookup returns for a fixed
            ' key.
            IZdtSrc.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))
            KWCount.Text = AppHelper.GetTodayShortDate()
            ' Registration order fixes each box's index. OnFillSequenceClick numbers IZbS11 as 1
            ' through IZbS30 as 20, and SearchBox comes last as 21. SearchBox is also the box the
            ' save path reads as a 1-based column number for quantity.
            _requiredBoxes.Add(IZbS11)
            _requiredBoxes.Add(IZbS12)
            _requiredBoxes.Add(IZbS13)
            _requiredBoxes.Add(IZbS14)
            _requiredBoxes.Add(IZbS15)
            _requiredBoxes.Add(IZbS16)
            _requiredBoxes.Add(IZbS17)
            _requiredBoxes.Add(IZbS18)
            _requiredBoxes.Add(IZbS19)
            _requiredBoxes.Add(IZbS20)
            _requiredBoxes.Add(IZbS21)
            _requiredBoxes.Add(IZbS22)
            _requiredBoxes.Add(IZbS23)
            _requiredBoxes.Add(IZbS24)
            _requiredBoxes.Add(IZbS25)
            _requiredBoxes.Add(IZbS26)
            _requiredBoxes.Add(IZbS27)
            _requiredBoxes.Add(IZbS28)
            _requiredBoxes.Add(IZbS29)
            _requiredBoxes.Add(IZbS30)
            _requiredBoxes.Add(SearchBox)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143509391) & ex.Message.ToString, 10000)
        Finally
            ' Runs in the Finally block, so translation also covers a form whose setup threw part
            ' way.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a report preview owned by this form, passing one fixed string and two empty ones.
    ''' </summary>
    Private Sub OnHelpButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        FormLauncher.OpenReportPreview(Me, String.Empty, CallerVerifier.GetString2(-1143509427), String.Empty)
    End Sub

    Private Sub SyncEnabledWithCheckBox(ByVal sender As Object, ByVal e As EventArgs) Handles IZChk56.CheckedChanged
        ' VCINT is enabled only while IZChk56 is checked.
        VCINT.Enabled = IZChk56.Checked
    End Sub

    Private Sub OnClearValuesClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim box As DevExpress.XtraEditors.TextEdit
            ' Every registered box is set to 0. The empty Catch discards any failure, so boxes
            ' before a failing one stay cleared and later ones keep their values.
            For index As Integer = 0 To _requiredBoxes.Count - 1
                box = _requiredBoxes(index)
                box.EditValue = 0
            Next
        Catch : End Try

    End Sub

    Private Sub OnFillSequenceClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim box As DevExpress.XtraEditors.TextEdit
            For index As Integer = 0 To _requiredBoxes.Count - 1
                box = _requiredBoxes(index)
                ' index + 1 gives 1-based numbers: entry 0 (IZbS11) gets 1 and entry 20
                ' (SearchBox) gets 21, matching the column numbering the save path uses.
                box.EditValue = index + 1
            Next
        Catch : End Try

    End Sub

    Private Sub OnToggleEnabledClick(ByVal sender As Object, ByVal e As EventArgs) Handles IZChkB1.CheckedChanged
        ' This is the inverse of the IZChk56 handler: IZbS11 stays editable only while IZChkB1 is
        ' unchecked.
        IZbS11.Enabled = Not IZChkB1.Checked
    End Sub
#End Region


End Class
