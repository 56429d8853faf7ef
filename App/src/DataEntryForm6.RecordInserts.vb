' Looks up a named row in the table given by tableName and returns its id, first writing the row
' when the lookup finds none. There are three variants of this, each with one OleDb and one
' SqlClient overload, plus a database-name resolver and a form-closing handler. Every variant runs
' on the caller's command in a fixed order: a lookup query whose positive scalar ends the call, a
' write, a scalar that yields the new id, then optional statements that use that id. Most
' statements are assembled in the shared DataAccess.ControlTypeName before being copied into
' CommandText, so that field keeps the last statement built. Any failure is caught, shown in a
' message box, and returned as the same value used for an empty name.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm6
    Inherits XtraForm

    ''' <summary>
    ''' Returns the id as text, because the Integer recordId converts on return, so 42 comes back as
    ''' "42". The lookup matches the full escaped name, while the write stores the name truncated to
    ''' maxLength.
    ''' </summary>
    Private Function SaveRecordWithDetails(ByVal command As OleDb.OleDbCommand, ByVal tableName As String, ByVal nameColumn As String, ByVal name As String,
                           ByVal parentId As String, ByVal isActive As Boolean, ByVal maxLength As Short, ByVal columnCaption As String,
                           ByVal fieldLabel As String, ByVal firstNote As String, ByVal secondNote As String) As String
        Try
            ' An empty name never touches the database and returns the same value the Catch
            ' returns, so callers cannot tell the two cases apart by result alone.
            If name.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
            command.CommandText = CallerVerifier.GetString2(-1143513118) & tableName & CallerVerifier.GetString2(-1144461174) & nameColumn & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(name) & CallerVerifier.GetString2(-1144461161)

            ' ExecuteScalar returns Object. A Nothing result, as for an empty result set, converts
            ' implicitly to 0 and falls through to the write. A result that cannot convert to
            ' Integer throws and lands in the Catch.
            Dim recordId As Integer = command.ExecuteScalar
            ' Any positive value counts as an existing row and is returned without writing. A
            ' value of 0 or below leads to the write.
            If recordId > 0 Then Return recordId

            ' The name is truncated first and escaped second, so escape characters do not count
            ' against maxLength. The truncation warning is given the grid, the column caption, the
            ' tab page, a translated message and fieldLabel. Both IIf calls choose text by
            ' isActive, and today's short date goes in twice after SwapDayMonthFormat.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & nameColumn & CallerVerifier.GetString2(-1143513152) &
                AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(name, maxLength, gridView2, columnCaption, tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), fieldLabel)) &
                CallerVerifier.GetString2(-1144016215) & parentId & CallerVerifier.GetString2(-1144066343) &
                IIf(isActive, CallerVerifier.GetString2(-1144129865), CallerVerifier.GetString2(-1144518654)) & CallerVerifier.GetString2(-1144066343) &
                IIf(isActive, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143513241) &
                AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1143598448) &
                AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144382487)
            command.CommandText = DataAccess.ControlTypeName
            ' The write's own scalar result is discarded. The id comes from the separate query
            ' that follows on the same command, and the note statements need that id, so this pair
            ' must run before them.
            command.ExecuteScalar()
            command.CommandText = CallerVerifier.GetString2(-1144349263)
            recordId = command.ExecuteScalar

            ' A fixed statement runs after the id is read and before the notes. Its text takes
            ' nothing from this call's arguments.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143513225)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteNonQuery()

            ' A note is written only when it is non-empty. The same text is truncated three ways,
            ' with Nothing and empty strings given in place of the UI context, so a 300-character
            ' note supplies 255, 300 and 255 characters.
            If firstNote.Length > 0 Then
                ' The first note is tied to EighthLookUp's EditValue and the new recordId. A
                ' Nothing EditValue joins as empty text under the & operator.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143529382) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(firstNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514673) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(firstNote, 20000, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514665) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(firstNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143529458) & EighthLookUp.EditValue & CallerVerifier.GetString2(-1143528984) & recordId.ToString
                command.CommandText = DataAccess.ControlTypeName
                command.ExecuteNonQuery()
            End If

            If secondNote.Length > 0 Then
                ' The second note uses the same statement shape as the first but takes
                ' SeventhLookUp's EditValue.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143529382) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(secondNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514673) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(secondNote, 20000, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514665) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(secondNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143529458) & SeventhLookUp.EditValue & CallerVerifier.GetString2(-1143528984) & recordId.ToString
                command.CommandText = DataAccess.ControlTypeName
                command.ExecuteNonQuery()
            End If

            Return recordId
        Catch ex As Exception
            ' Only the caption goes through translation. The message prefix differs between
            ' overloads, and the value returned matches the empty-name result.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528972) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    ''' <summary>
    ''' Follows the OleDb overload step for step. It differs in the active-flag texts, taken from
    ''' DataAccess.ExportFolderName and DataAccess.FalseText, in an extra ExportFolderName value
    ''' placed between the flags and the dates, and in its own id query, follow-up statement and
    ''' error prefix.
    ''' </summary>
    Private Function SaveRecordWithDetails(ByVal command As SqlClient.SqlCommand, ByVal tableName As String, ByVal nameColumn As String, ByVal name As String,
                           ByVal parentId As String, ByVal isActive As Boolean, ByVal maxLength As Short, ByVal columnCaption As String,
                           ByVal fieldLabel As String, ByVal firstNote As String, ByVal secondNote As String) As String
        Try
            If name.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
            command.CommandText = CallerVerifier.GetString2(-1143513118) & tableName & CallerVerifier.GetString2(-1144461174) & nameColumn & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(name) & CallerVerifier.GetString2(-1144461161)

            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then Return recordId

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & nameColumn & CallerVerifier.GetString2(-1143513152) &
                AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(name, maxLength, gridView2, columnCaption, tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), fieldLabel)) &
                CallerVerifier.GetString2(-1144016215) & parentId & CallerVerifier.GetString2(-1144066343) &
                IIf(isActive, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144066343) &
                IIf(isActive, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144209865) &
                DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144185606) &
                AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144252568) &
                AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144101318)

            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()
            ' This id query differs from the OleDb overload's and is the same one InsertRecord's
            ' SqlClient overload uses.
            command.CommandText = CallerVerifier.GetString2(-1144354481)

            recordId = command.ExecuteScalar

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143149985)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteNonQuery()

            If firstNote.Length > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143529382) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(firstNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514673) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(firstNote, 20000, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514665) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(firstNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143529458) & EighthLookUp.EditValue & CallerVerifier.GetString2(-1143528984) & recordId.ToString
                command.CommandText = DataAccess.ControlTypeName
                command.ExecuteNonQuery()
            End If

            If secondNote.Length > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143529382) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(secondNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514673) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(secondNote, 20000, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143514665) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(secondNote, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) &
                    CallerVerifier.GetString2(-1143529458) & SeventhLookUp.EditValue & CallerVerifier.GetString2(-1143528984) & recordId.ToString
                command.CommandText = DataAccess.ControlTypeName
                command.ExecuteNonQuery()
            End If

            Return recordId
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143529024) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same lookup-then-write flow, but with a different lookup prefix. The parent id goes
    ''' into the column named by parentColumn, and no flags, dates, notes or follow-up statement are
    ''' written.
    ''' </summary>
    Private Function InsertRecord(ByVal command As OleDb.OleDbCommand, ByVal tableName As String, ByVal nameColumn As String, ByVal name As String,
                           ByVal parentColumn As String, ByVal parentId As String, ByVal maxLength As Short, ByVal columnCaption As String,
                           ByVal fieldLabel As String) As String
        Try
            If name.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & nameColumn & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(name) & CallerVerifier.GetString2(-1144461161)

            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then Return recordId

            ' parentId and parentColumn are joined exactly as passed, so the caller must supply
            ' them in the form the statement expects. Only the name is truncated and escaped.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & nameColumn & CallerVerifier.GetString2(-1144066343) & parentColumn & CallerVerifier.GetString2(-1144461203) &
                AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(name, maxLength, gridView2, columnCaption, tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), fieldLabel)) &
                CallerVerifier.GetString2(-1144016215) & parentId & CallerVerifier.GetString2(-1144100262)

            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144349263)
            ' The id query is the same one SaveRecordWithDetails' OleDb overload uses. The method
            ' returns right after it, so no follow-up statement runs here, unlike the other two
            ' variants.
            recordId = command.ExecuteScalar
            Return recordId
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528996) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    ''' <summary>
    ''' Matches the OleDb overload except for the id query and the error prefix.
    ''' </summary>
    Private Function InsertRecord(ByVal command As SqlClient.SqlCommand, ByVal tableName As String, ByVal nameColumn As String, ByVal name As String,
                           ByVal parentColumn As String, ByVal parentId As String, ByVal maxLength As Short, ByVal columnCaption As String,
                           ByVal fieldLabel As String) As String
        Try
            If name.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & nameColumn & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(name) & CallerVerifier.GetString2(-1144461161)

            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then Return recordId

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & nameColumn & CallerVerifier.GetString2(-1144066343) & parentColumn & CallerVerifier.GetString2(-1144461203) &
                AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(name, maxLength, gridView2, columnCaption, tabPage2, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), fieldLabel)) &
                CallerVerifier.GetString2(-1144016215) & parentId & CallerVerifier.GetString2(-1144100262)

            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144354481)
            recordId = command.ExecuteScalar
            Return recordId
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143529048) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

    ''' <summary>
    ''' Public variant that writes only what the name supplies. The name is truncated to maxLength
    ''' with no grid, caption, tab page or labels passed to TruncateWithWarning, then the id is read
    ''' and a follow-up statement runs. It keeps the same empty-name, existing-id and error results
    ''' as the private variants.
    ''' </summary>
    Public Function AddRecordAndGetId(ByVal command As OleDb.OleDbCommand, ByVal tableName As String, ByVal nameColumn As String, ByVal name As String, ByVal maxLength As Short) As String
        Try
            If name.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
            command.CommandText = CallerVerifier.GetString2(-1143529052) & tableName & CallerVerifier.GetString2(-1144461174) & nameColumn & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(name) & CallerVerifier.GetString2(-1144461161)

            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then Return recordId

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & nameColumn & CallerVerifier.GetString2(-1143529058) &
                AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(name, maxLength, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1143514381)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144349263)
            recordId = command.ExecuteScalar()

            ' The follow-up statement runs only after the id has been read, so a failure here goes
            ' to the Catch even though the row was already written.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143529090)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteNonQuery()

            Return recordId
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528809) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    ''' <summary>
    ''' Its id query, follow-up statement and error prefix differ from every other overload's, while
    ''' the lookup and write match the OleDb version.
    ''' </summary>
    Public Function AddRecordAndGetId(ByVal command As SqlClient.SqlCommand, ByVal tableName As String, ByVal nameColumn As String, ByVal name As String, ByVal maxLength As Short) As String
        Try
            If name.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
            command.CommandText = CallerVerifier.GetString2(-1143529052) & tableName & CallerVerifier.GetString2(-1144461174) & nameColumn & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(name) & CallerVerifier.GetString2(-1144461161)

            Dim recordId As Integer = command.ExecuteScalar
            If recordId > 0 Then Return recordId

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & nameColumn & CallerVerifier.GetString2(-1143529058) &
                AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(name, maxLength, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1143514381)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144203384)
            recordId = command.ExecuteScalar()

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143528861)
            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteNonQuery()

            Return recordId
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528595) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

    ''' <summary>
    ''' Compares MainMenuHelper.EditionName against three keys in order and returns the first
    ''' match's result. The first key and the fallback return the same value, so an unrecognised
    ''' edition resolves the same way as the first one.
    ''' </summary>
    Private Function ResolveDatabaseName() As String
        If MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144125052) Then Return CallerVerifier.GetString2(-1144099950)
        If MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144293521) Then Return CallerVerifier.GetString2(-1144909898)
        If MainMenuHelper.EditionName = CallerVerifier.GetString2(-1144293512) Then Return CallerVerifier.GetString2(-1144909955)
        Return CallerVerifier.GetString2(-1144099950)
    End Function

    ''' <summary>
    ''' Saves the window bounds first and then clears this form's entry in ServiceRegistry. An
    ''' exception from the first call skips the second, and any exception is discarded so the close
    ''' still completes.
    ''' </summary>
    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetDataEntryForm6(Nothing)
        Catch ex As Exception
        End Try
    End Sub
End Class
