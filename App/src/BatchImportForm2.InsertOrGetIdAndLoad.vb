' Looks up or creates lookup-table rows by value, and sets up this batch import form's lookups and
' lockable editors when it loads. Each InsertOrGetId variant first runs a query built from the
' table, the field and the escaped value, and returns the id when it is positive. Otherwise it
' inserts the row and reads back a new id with a second, fixed command. The SqlClient and OleDb
' overloads differ in that read-back command text and in their error prefix. OnFormLoad fills
' _controlsToLock, and the clear and numbering handlers depend on that order.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchImportForm2
    Inherits XtraForm

    ''' <summary>
    ''' The same string comes back for empty input, for any exception, and, in the parent variants,
    ''' for a missing parent, so callers cannot tell these cases apart from the result alone. A
    ''' Nothing value throws on .Length and ends in the Catch, which shows a message box before
    ''' returning that string.
    ''' </summary>
    Private Function InsertOrGetId(command As SqlClient.SqlCommand, tableName As String, fieldName As String, value As String, maxLength As Short, fieldCaption As String, rowLabel As String) As String
        Try
            If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)

            ' ExecuteScalar returns Nothing when the query yields no row, and assigning that to an
            ' Integer gives 0, so a value that isn't found falls through to the insert. The
            ' Integer id is converted to a String on return, so 42 becomes "42".
            Dim id As Integer = command.ExecuteScalar

            If id > 0 Then
                Return id
            End If

            ' The statement is stored in the shared DataAccess.ControlTypeName before it goes to
            ' the command, so it stays there until something else sets that field. Only the
            ' inserted value passes through TruncateWithWarning with maxLength; the lookup above
            ' uses the value as given.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(value, maxLength, ListGridView, fieldCaption, ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowLabel)) & CallerVerifier.GetString2(-1144101318)

            command.CommandText = DataAccess.ControlTypeName

            ' The insert's own scalar result is discarded. The id comes from the separate command
            ' that runs next on the same command object.
            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144354481)

            id = command.ExecuteScalar()

            Return id

        Catch ex As Exception
            ' The caption is translated but the prefix is not, and the exception message is
            ' appended as it stands.
            Call XtraMessageBox.Show(CallerVerifier.GetString2(-1143510769) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function


    ''' <summary>
    ''' OleDb counterpart of the SqlClient overload above. The steps and return rules are the same,
    ''' apart from the read-back command text and the message prefix.
    ''' </summary>
    Private Function InsertOrGetId(command As OleDb.OleDbCommand, tableName As String, fieldName As String, value As String, maxLength As Short, fieldCaption As String, rowLabel As String) As String
        Try
            If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)

            Dim id As Integer = command.ExecuteScalar

            If id > 0 Then
                Return id
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(value, maxLength, ListGridView, fieldCaption, ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowLabel)) & CallerVerifier.GetString2(-1144101318)

            command.CommandText = DataAccess.ControlTypeName

            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144349263)

            id = command.ExecuteScalar()

            Return id

        Catch ex As Exception
            Call XtraMessageBox.Show(CallerVerifier.GetString2(-1143510757) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function


    ''' <summary>
    ''' Works like InsertOrGetId, but the insert also sets parentField to parentId. An existing row
    ''' is found by value alone, so a match is returned whatever parent it has.
    ''' </summary>
    Private Function InsertOrGetIdWithParent(command As SqlClient.SqlCommand, tableName As String, fieldName As String, value As String, parentField As String, parentId As String, maxLength As Short, fieldCaption As String, rowLabel As String) As String

        Try

            If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)

            Dim id As Integer = command.ExecuteScalar

            If id > 0 Then
                Return id
            End If

            ' When parentId equals the string these methods return on failure, no row is inserted
            ' and that string passes through. This means a failed parent lookup stops the child
            ' row from being created.
            If parentId = CallerVerifier.GetString2(-1144224437) Then
                Return CallerVerifier.GetString2(-1144224437)
            End If

            ' The truncated value and parentId are both quote-escaped before they are placed in
            ' the statement.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144066343) & parentField & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(value, maxLength, ListGridView, fieldCaption, ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowLabel)) & CallerVerifier.GetString2(-1144016215) & AppHelper.EscapeQuotes(parentId) & CallerVerifier.GetString2(-1144100262)

            command.CommandText = DataAccess.ControlTypeName

            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144354481)

            id = command.ExecuteScalar()


            Return id

        Catch ex As Exception
            Call XtraMessageBox.Show(CallerVerifier.GetString2(-1143510761) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try

    End Function


    ''' <summary>
    ''' OleDb counterpart of the SqlClient InsertOrGetIdWithParent, with the same parent rules and
    ''' its own read-back command text and message prefix.
    ''' </summary>
    Private Function InsertOrGetIdWithParent(command As OleDb.OleDbCommand, tableName As String, fieldName As String, value As String, parentField As String, parentId As String, maxLength As Short, fieldCaption As String, rowLabel As String) As String

        Try

            If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)

            Dim id As Integer = command.ExecuteScalar

            If id > 0 Then
                Return id
            End If

            If parentId = CallerVerifier.GetString2(-1144224437) Then
                Return CallerVerifier.GetString2(-1144224437)
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144066343) & parentField & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(value, maxLength, ListGridView, fieldCaption, ListTab, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), rowLabel)) & CallerVerifier.GetString2(-1144016215) & AppHelper.EscapeQuotes(parentId) & CallerVerifier.GetString2(-1144100262)

            command.CommandText = DataAccess.ControlTypeName

            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144349263)

            id = command.ExecuteScalar()


            Return id

        Catch ex As Exception
            Call XtraMessageBox.Show(CallerVerifier.GetString2(-1143510301) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try

    End Function


    ''' <summary>
    ''' The Finally translates the form even when a step in the Try throws.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' When feature 194 is not allowed, the message shows that number and the form is asked
            ' to close. Close does not leave this handler, so the lookups and the lock list below
            ' are still set up.
            If Not MainMenuHelper.IsFeatureAllowed(194, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 194 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Each lookup's Tag is set first and then passed to BindLookUpFromFile, so the Tag
            ' keeps the same string the binder was given.
            ThirdLookUp.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), "", False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(ThirdLookUp, ThirdLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), "", False, 12)

            SecondLookUp.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
            GridHelper.BindLookUpFromFile(SecondLookUp, SecondLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)

            MainLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(MainLookUp, MainLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), "", False, 12)

            ' The key passed here is the same string that SaveSettingsToXml uses as the element
            ' name for this lookup. This line runs after the bind above.
            MainLookUp.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))

            ' StartDate gets today's date as text, in whatever short format the helper returns.
            StartDate.Text = AppHelper.GetTodayShortDate()


            ' The order of these Add calls sets the numbers OnNumberValues writes: FifthTextBox
            ' gets 1, FourthTextBox 2, and the last one, RemarksEdit, 22. If an exception stops
            ' this handler early, the list holds only the controls added so far.
            _controlsToLock.Add(FifthTextBox)

            _controlsToLock.Add(FourthTextBox)

            _controlsToLock.Add(ThirdTextBox)

            _controlsToLock.Add(SixthTextBox)

            _controlsToLock.Add(TenthTextBox)

            _controlsToLock.Add(EleventhTextBox)

            _controlsToLock.Add(EighthTextBox)

            _controlsToLock.Add(NineteenthTextBox)

            _controlsToLock.Add(NinthTextBox)

            _controlsToLock.Add(SeventeenthTextBox)

            _controlsToLock.Add(TwentyFourthTextBox)

            _controlsToLock.Add(TwelfthTextBox)

            _controlsToLock.Add(TwentiethTextBox)

            _controlsToLock.Add(SixteenthTextBox)

            _controlsToLock.Add(TwentyFirstTextBox)

            _controlsToLock.Add(TwentySecondTextBox)

            _controlsToLock.Add(FifteenthTextBox)

            _controlsToLock.Add(ThirteenthTextBox)

            _controlsToLock.Add(FourteenthTextBox)

            _controlsToLock.Add(TwentyThirdTextBox)

            _controlsToLock.Add(FilterEdit)

            _controlsToLock.Add(RemarksEdit)

        Catch ex As Exception
            ' Load errors are shown through a timed alert rather than a modal message box.
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Call TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub


    Private Sub OnOpenClick(sender As Object, e As EventArgs)
        FormLauncher.OpenReportViewer(Me, "", CallerVerifier.GetString2(-1142995010), "")
    End Sub

    Private Sub OnEnableToggled(sender As Object, e As EventArgs) Handles MainCheckBox.CheckedChanged
        ' The group is enabled exactly while MainCheckBox is checked. This handler does not set it
        ' until the box first changes.
        ThirdGroup.Enabled = MainCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Sets every collected editor to 0. The DirectCast expects each entry to be a TextEdit; if one
    ''' is not, the empty Catch ends the loop at that entry and leaves the later editors unchanged.
    ''' </summary>
    Private Sub OnClearValues(sender As Object, e As EventArgs)
        Try
            Dim editor As TextEdit
            For i As Integer = 0 To _controlsToLock.Count - 1
                editor = DirectCast(_controlsToLock(i), TextEdit)
                editor.EditValue = 0

            Next i
        Catch
        End Try
    End Sub

    Private Sub OnNumberValues(sender As Object, e As EventArgs)
        Try
            Dim editor As TextEdit
            For i As Integer = 0 To _controlsToLock.Count - 1
                editor = DirectCast(_controlsToLock(i), TextEdit)
                ' i starts at 0, so the first editor gets 1 and the nth gets n; for example, the
                ' third entry, ThirdTextBox, gets 3.
                editor.EditValue = i + 1

            Next i
        Catch
        End Try
    End Sub

    Private Sub OnDisableToggled(sender As Object, e As EventArgs) Handles SecondCheckBox.CheckedChanged
        ' FifthTextBox is disabled while SecondCheckBox is checked, the inverse of the
        ' MainCheckBox handler. It is also in _controlsToLock, so the clear and numbering handlers
        ' still set its value while it is disabled.
        FifthTextBox.Enabled = Not SecondCheckBox.Checked
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        ' A click here opens the save dialog and writes the settings to the chosen XML file;
        ' nothing is reloaded.
        SaveSettingsToXml()
    End Sub

End Class
