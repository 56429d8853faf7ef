' Saves a new record built from the form's address fields and handles the form's bar-button and
' editor events. SaveRecord picks SqlClient or OleDb from DataAccess.IsDirty and builds one insert
' statement inside a transaction. It resolves type and group ids through LookupOrInsertId on the
' same command, can link the new row to recordId, and commits or rolls back after an optional
' prompt. On commit it reloads data and calls ClearFields. The preview handlers all need a
' positive _currentId, write their query text into the shared DataAccess.ControlTypeName and pass
' it to FormLauncher, while three change handlers only set _isDirty.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' Inserts one row from the passed values and the two combo boxes, then returns without a
    ''' result; all outcomes are reported through message boxes or a timed alert. The connection
    ''' type is chosen once, and the SqlClient and OleDb branches build identical column and value
    ''' lists. They differ in the follow-up query that reads the new id and in the OleDb branch's
    ''' extra lookup-editor update.
    ''' </summary>
    Private Sub SaveRecord(recordId As Integer, description As String, address As String, groupName As String, typeName As String, postalCode As String, city As String, district As String, county As String, askConfirm As Boolean, linkToSource As Boolean)

        ' An empty description is replaced with a fixed default text rather than rejected, so the
        ' insert always carries a description value.
        If description = String.Empty Then
            description = CallerVerifier.GetString2(-1142981220)
        End If

        ' Address is the only mandatory field: an empty one shows an information box and nothing
        ' touches the database. Because of this exit, the address fragment further down is always
        ' appended.
        If address = String.Empty Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994618)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A group needs a type, because the group's id is resolved with the type id as its link
        ' value. Group "A" with an empty type stops here. A type with an empty group is allowed
        ' and simply skips the type/group column.
        If groupName.Length > 0 And typeName.Length = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142115608)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try

            Dim columns As String = String.Empty
            Dim values As String = String.Empty

            Dim sqlCmd As SqlClient.SqlCommand
            Dim oleCmd As OleDb.OleDbCommand
            Dim commit As Boolean
            Dim sqlConn As SqlClient.SqlConnection
            Dim oleConn As OleDb.OleDbConnection
            Dim typeId As Integer = 0
            ' Commit defaults to True, so when askConfirm is False the transaction is committed
            ' without asking.
            commit = True
            Dim sqlTran As SqlClient.SqlTransaction
            Dim oleTran As OleDb.OleDbTransaction


            ' True selects SqlClient with DataAccess.ConnectionString; False selects OleDb with
            ' DataAccess2.ConnectionString. Opening the connection and starting the transaction
            ' sit outside the inner Try, so a failure there reaches the outer handler's timed
            ' alert instead of a rollback.
            If DataAccess.IsDirty Then

                sqlConn = New SqlClient.SqlConnection(DataAccess.ConnectionString)
                sqlCmd = New SqlClient.SqlCommand

                If sqlConn.State = ConnectionState.Closed Then sqlConn.Open()
                sqlTran = sqlConn.BeginTransaction
                sqlCmd.Connection = sqlConn
                sqlCmd.Transaction = sqlTran

                Try

                    ' The column list and value list are built in parallel and must stay in the
                    ' same order. The first pair holds _currentId and the escaped description, and
                    ' each optional field below appends one column fragment and one value fragment
                    ' together.
                    columns = CallerVerifier.GetString2(-1142115685)
                    values = _currentId.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(description) & CallerVerifier.GetString2(-1142115763)

                    ' The combo values are appended unquoted, as ComboBox6.EditValue.ToString, and
                    ' only when the lookup editor passes validation. Otherwise the column is left
                    ' out of the statement entirely.
                    If GridHelper.ValidateLookUpEdit(ComboBox6, String.Empty, False, False) Then
                        columns = columns & CallerVerifier.GetString2(-1142115748)
                        values = values & ComboBox6.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    End If

                    If GridHelper.ValidateLookUpEdit(ComboBox7, String.Empty, False, False) Then
                        columns = columns & CallerVerifier.GetString2(-1142115803)
                        values = values & ComboBox7.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    End If

                    ' Each text field is escaped after truncation with its own length limit:
                    ' address 50, postal code 10, city 50, district 60, county 60. A 70-character
                    ' city is passed with limit 50 before it is quoted. Empty fields are omitted
                    ' from both lists.
                    If address.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510884)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(address, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If postalCode.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510941)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(postalCode, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If city.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510926)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(city, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If district.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143511057)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(district, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If county.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1142115827)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(county, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    ' The type is resolved first through DataAccess.LookupOrInsertId, limit 40.
                    ' Its id then becomes the link value for the group lookup on this form. For
                    ' example, if the type resolves to 7, the group lookup receives "7" and the
                    ' group's id string is what goes into the value list. Both calls use sqlCmd
                    ' and therefore run inside the same transaction.
                    If groupName.Length > 0 And typeName.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510970)
                        typeId = CInt(DataAccess.LookupOrInsertId(sqlCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), typeName, 40))
                        values = values & LookupOrInsertId(sqlCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), groupName, CallerVerifier.GetString2(-1144117347), CStr(typeId), 40) & CallerVerifier.GetString2(-1144066343)
                    End If

                    ' One character is cut from the end of each list, removing what the last
                    ' appended fragment left behind. Both lists are never empty here because they
                    ' start with the description pair.
                    columns = columns.Substring(0, columns.Length - 1)
                    values = values.Substring(0, values.Length - 1)

                    Dim insertSql As String = CallerVerifier.GetString2(-1143510955) & columns & CallerVerifier.GetString2(-1144495455) & values & CallerVerifier.GetString2(-1144100262)

                    sqlCmd.CommandText = insertSql

                    sqlCmd.ExecuteNonQuery()

                    ' Right after the insert, on the same command and transaction, a scalar query
                    ' is read and converted to Integer as newId. A non-numeric result throws and
                    ' is handled by the rollback below.
                    sqlCmd.CommandText = CallerVerifier.GetString2(-1144203384)
                    Dim newId As Integer = CInt(sqlCmd.ExecuteScalar())

                    ' Linking runs only when requested and recordId is positive. It updates using
                    ' newId and recordId, and the table part of the text is chosen by
                    ' DataAccess.IsDirty.
                    If linkToSource And recordId > 0 Then
                        sqlCmd.CommandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142118913) & newId.ToString & CallerVerifier.GetString2(-1144132016) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.ExecuteNonQuery()
                    End If

                    ' Only a Yes answer keeps commit True. No and Cancel both set it to False and
                    ' lead to a rollback of the insert and any type or group rows created above.
                    If askConfirm Then
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142115811)), TranslationModule.Translate(CallerVerifier.GetString2(-1142115548)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then commit = True Else commit = False
                    End If

                    If commit Then

                        ' After committing, the category lookup is rebound from the file named in
                        ' its Tag, the primary data is reloaded and the fields are cleared, in
                        ' that order.
                        sqlTran.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)
                        GridHelper.BindRepositoryLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), False, 14)
                        LoadPrimaryData()
                        ClearFields()

                    Else
                        sqlTran.Rollback()

                    End If

                Catch ex As Exception
                    ' Any failure inside the transaction rolls everything back, including the type
                    ' and group inserts, and shows the exception message. Finally always closes
                    ' the connection.
                    sqlTran.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142115133) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    sqlConn.Close()
                End Try


            Else

                ' The OleDb branch mirrors the SqlClient one step for step, using DataAccess2's
                ' connection string and oleCmd for every statement.
                oleConn = New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                oleCmd = New OleDb.OleDbCommand

                If oleConn.State = ConnectionState.Closed Then oleConn.Open()
                oleTran = oleConn.BeginTransaction
                oleCmd.Connection = oleConn
                oleCmd.Transaction = oleTran


                Try

                    columns = CallerVerifier.GetString2(-1142115685)
                    values = _currentId.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(description) & CallerVerifier.GetString2(-1142115763)

                    If GridHelper.ValidateLookUpEdit(ComboBox6, String.Empty, False, False) Then
                        columns = columns & CallerVerifier.GetString2(-1142115748)
                        values = values & ComboBox6.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    End If

                    If GridHelper.ValidateLookUpEdit(ComboBox7, String.Empty, False, False) Then
                        columns = columns & CallerVerifier.GetString2(-1142115803)
                        values = values & ComboBox7.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    End If

                    If address.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510884)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(address, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If postalCode.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510941)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(postalCode, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If city.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510926)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(city, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If district.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143511057)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(district, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If county.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1142115827)
                        values = values & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(county, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215)
                    End If

                    If groupName.Length > 0 And typeName.Length > 0 Then
                        columns = columns & CallerVerifier.GetString2(-1143510970)
                        typeId = CInt(DataAccess.LookupOrInsertId(oleCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), typeName, 40))
                        values = values & LookupOrInsertId(oleCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), groupName, CallerVerifier.GetString2(-1144117347), CStr(typeId), 40) & CallerVerifier.GetString2(-1144066343)
                    End If

                    columns = columns.Substring(0, columns.Length - 1)
                    values = values.Substring(0, values.Length - 1)

                    Dim insertSql As String = CallerVerifier.GetString2(-1143510955) & columns & CallerVerifier.GetString2(-1144495455) & values & CallerVerifier.GetString2(-1144100262)

                    oleCmd.CommandText = insertSql

                    oleCmd.ExecuteNonQuery()

                    ' This follow-up text for reading newId is the same one the OleDb
                    ' LookupOrInsertId overload uses after its insert.
                    oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                    Dim newId As Integer = CInt(oleCmd.ExecuteScalar())

                    If linkToSource And recordId > 0 Then
                        oleCmd.CommandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142118913) & newId.ToString & CallerVerifier.GetString2(-1144132016) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.ExecuteNonQuery()
                        ' Unlike the SqlClient branch, the OleDb branch refreshes
                        ' CategoryLookUpEdit and selects newId right after linking. This happens
                        ' before the confirmation prompt, so it is done even if the transaction is
                        ' then rolled back.
                        GridHelper.RefreshLookUpValue(CategoryLookUpEdit)
                        CategoryLookUpEdit.EditValue = newId
                    End If

                    If askConfirm Then
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142115811)), TranslationModule.Translate(CallerVerifier.GetString2(-1142115548)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then commit = True Else commit = False
                    End If

                    If commit Then

                        oleTran.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)
                        GridHelper.BindRepositoryLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), False, 14)
                        LoadPrimaryData()
                        ClearFields()

                    Else
                        oleTran.Rollback()

                    End If

                Catch ex As Exception
                    oleTran.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142115105) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    oleConn.Close()
                End Try

            End If


        Catch ex As Exception
            ' This catches failures outside the inner Try blocks, such as opening the connection
            ' or beginning the transaction, and shows the message for 10000 ms.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142115157) & ex.Message.ToString, 10000)

        End Try


    End Sub


    ''' <summary>
    ''' Empties eight editors and then reloads the two combo boxes from the database, using the same
    ''' argument pattern for each. Any exception is swallowed, so a failed reload leaves the fields
    ''' empty without a message.
    ''' </summary>
    Private Sub ClearFields()

        Try
            GetText07().Text = String.Empty
            Text08.Text = String.Empty
            Text09.Text = String.Empty
            GetSearchBox().Text = String.Empty
            Text5Edit.Text = String.Empty
            GetFilterComboBox().Text = String.Empty
            GetComboBox01().Text = String.Empty
            GetTextBox1().Text = String.Empty

            GridHelper.LoadComboBoxFromDatabase(GetFilterComboBox(), CallerVerifier.GetString2(-1142115161), 12, True, Nothing, True)
            GridHelper.LoadComboBoxFromDatabase(GetComboBox01(), CallerVerifier.GetString2(-1142115223), 12, True, Nothing, True)
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Returns the id, as a string, of the row in tableName whose descriptionField matches
    ''' description, inserting the row first if none is found. The command is used as passed, so it
    ''' runs inside the caller's transaction and any insert is rolled back with it.
    ''' </summary>
    Private Function LookupOrInsertId(command As SqlClient.SqlCommand, tableName As String, descriptionField As String, description As String, linkField As String, linkValue As String, maxLength As Short) As String

        Try

            ' An empty description returns the fixed fallback string without any query. The same
            ' fallback is returned on error.
            If description.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & descriptionField & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(description) & CallerVerifier.GetString2(-1144461161)
            ' CInt turns Nothing, meaning no row was returned, into 0, so a missing match falls
            ' through to the insert. Any id above 0 is returned as is.
            Dim foundId As Integer = CInt(command.ExecuteScalar())

            If foundId > 0 Then
                Return CStr(foundId)
            End If

            ' The insert text is kept in the shared DataAccess.ControlTypeName before it runs,
            ' overwriting whatever an earlier call left there. The description is truncated to
            ' maxLength and escaped, and linkValue is appended unquoted.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & descriptionField & CallerVerifier.GetString2(-1144066343) & linkField & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(description, maxLength, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215) & linkValue & CallerVerifier.GetString2(-1144100262)

            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()

            ' After the insert, a second scalar query on the same command reads the id that is
            ' returned.
            command.CommandText = CallerVerifier.GetString2(-1144354481)
            foundId = CInt(command.ExecuteScalar())

            Return CStr(foundId)


        Catch ex As Exception
            ' Errors do not propagate. The caller receives the fallback string and continues
            ' building its insert with it.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142115237) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try

    End Function


    ''' <summary>
    ''' OleDb counterpart of the overload above, with the same lookup, insert and fallback rules.
    ''' Only the id follow-up text differs.
    ''' </summary>
    Private Function LookupOrInsertId(command As OleDb.OleDbCommand, tableName As String, descriptionField As String, description As String, linkField As String, linkValue As String, maxLength As Short) As String

        Try

            If description.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)

            command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & descriptionField & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(description) & CallerVerifier.GetString2(-1144461161)
            Dim foundId As Integer = CInt(command.ExecuteScalar())

            If foundId > 0 Then
                Return CStr(foundId)
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & descriptionField & CallerVerifier.GetString2(-1144066343) & linkField & CallerVerifier.GetString2(-1144461203) & AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(description, maxLength, Nothing, String.Empty, Nothing, String.Empty, String.Empty)) & CallerVerifier.GetString2(-1144016215) & linkValue & CallerVerifier.GetString2(-1144100262)

            command.CommandText = DataAccess.ControlTypeName
            command.ExecuteScalar()

            command.CommandText = CallerVerifier.GetString2(-1144349263)
            foundId = CInt(command.ExecuteScalar())

            Return CStr(foundId)


        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142115241) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try

    End Function


    ''' <summary>
    ''' Each of the three change handlers only sets _isDirty to True, so any edit they are wired to
    ''' marks the form as changed.
    ''' </summary>
    Private Sub OnEditorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


        _isDirty = True

    End Sub


    Private Sub OnTextChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs)


        _isDirty = True

    End Sub


    ''' <summary>
    ''' Opens an export preview for the current record only when _currentId is positive. Any
    ''' exception is swallowed.
    ''' </summary>
    Private Sub ShowInfo(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GetBarButton1.ItemClick

        Try

            If _currentId <= 0 Then Exit Sub

            FormLauncher.ShowExportPreview(Me, CallerVerifier.GetString2(-1142115293) & _currentId.ToString & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144216039), String.Empty)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Same positive-id guard as the other handlers, but with no Try, so an exception from
    ''' ShowReportOptions reaches the caller.
    ''' </summary>
    Private Sub OpenRecordDetails(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        If _currentId <= 0 Then Exit Sub

        FormLauncher.ShowReportOptions(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1144907726) & _currentId.ToString, False, False, False, False)

    End Sub


    ''' <summary>
    ''' Only _currentId equal to 0 stops the load; negative ids proceed. The wait form is shown
    ''' first, and Finally always closes it, even when the notice or the total query fails.
    ''' </summary>
    Private Sub LoadRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If _currentId = 0 Then Exit Sub

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            SalesReports.SendRecordNotice(_currentId, True)

            ' TotalEdit receives a decimal from a scalar query built from the current id. This
            ' runs after SendRecordNotice, so a failure there skips it.
            TotalEdit.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142115314) & CStr(_currentId))

        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142114817) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub


    Private Sub MarkDirtyOnChange2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        _isDirty = True

    End Sub


    Private Sub OpenChildForm2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' When an owned form matching the given key is already open, ActivateOwnedForm
            ' returning True ends the handler, so a second child form is not created.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144913023)) = True Then Exit Sub

            ' -1 is the fallback passed when LookUp12 holds no convertible value. The result is
            ' passed to the child as a string, for example "-1".
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(LookUp12.EditValue, -1)

            Dim childForm As New RecordGridForm14(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144913053)), String.Empty, CStr(selectedId), True, True, True, LookUp12, Nothing, Nothing)
            ' Making the child an owned form keeps it above this form in Windows Forms and lets it
            ' be found by the owned-form check on the next click.
            Me.AddOwnedForm(childForm)
            childForm.Show()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Clears the fields on demand, through the same routine used after a successful save.
    ''' </summary>
    Private Sub ResetFields(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ClearFields()

    End Sub


    ''' <summary>
    ''' Each page handler needs a positive _currentId. It writes its query into
    ''' DataAccess.ControlTypeName, overwriting any earlier value, and opens a print preview titled
    ''' with a translated prefix followed by Text4Edit.Text. Exceptions are swallowed.
    ''' </summary>
    Private Sub ShowPageSummary(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142114869) & _currentId.ToString & CallerVerifier.GetString2(-1144051193)

            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142114980)) & Text4Edit.Text, DataAccess.ControlTypeName, False, False, False, False, True)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub ShowPageDetails(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' The current id is inserted twice into this query text, unlike the single-id
            ' handlers.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142114573) & _currentId.ToString & CallerVerifier.GetString2(-1142114728) & _currentId.ToString & CallerVerifier.GetString2(-1143548900)

            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142114372)) & Text4Edit.Text, DataAccess.ControlTypeName, False, False, False, False, True)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub ShowPageHistory(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' Same pattern as the details handler, but with a different query ending and the id
            ' inserted once.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142114573) & _currentId.ToString & CallerVerifier.GetString2(-1144245696)

            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142114372)) & Text4Edit.Text, DataAccess.ControlTypeName, False, False, False, False, True)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub ShowPageReport(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' Shares its query suffix with the history handler and differs only in the leading
            ' text and title.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142114467) & _currentId.ToString & CallerVerifier.GetString2(-1144245696)

            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142114119)) & Text4Edit.Text, DataAccess.ControlTypeName, False, False, False, False, True)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub ShowPageStatistics(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' As in ShowPageDetails, _currentId appears twice in the query text.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142114216) & _currentId.ToString & CallerVerifier.GetString2(-1142113884) & _currentId.ToString & CallerVerifier.GetString2(-1143548900)

            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142114017)) & Text4Edit.Text, DataAccess.ControlTypeName, False, False, False, False, True)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub ShowPageAudit(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' Same query prefix as the statistics handler, with the id inserted once.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142114216) & _currentId.ToString & CallerVerifier.GetString2(-1144245696)

            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142113578)) & Text4Edit.Text, DataAccess.ControlTypeName, False, False, False, False, True)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub ShowPageExport(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' Builds its own query from the current id and opens it in the same print preview.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142113667) & _currentId.ToString & CallerVerifier.GetString2(-1144245696)

            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142113320)) & Text4Edit.Text, DataAccess.ControlTypeName, False, False, False, False, True)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' The four print handlers share the positive-id guard and the shared query field, but they
    ''' open a chart preview instead of the print preview, with no extra flags.
    ''' </summary>
    Private Sub PrintPageList(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142113435) & _currentId.ToString & CallerVerifier.GetString2(-1144051193)

            FormLauncher.ShowChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142113081)) & Text4Edit.Text, DataAccess.ControlTypeName)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub PrintPageDetail(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' Query text and title prefix both differ from the list handler; everything else is
            ' the same.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142113136) & _currentId.ToString & CallerVerifier.GetString2(-1144051193)

            FormLauncher.ShowChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142112784)) & Text4Edit.Text, DataAccess.ControlTypeName)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub PrintPageSummary(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' Same chart-preview pattern with its own query and title.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142112893) & _currentId.ToString & CallerVerifier.GetString2(-1144051193)

            FormLauncher.ShowChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142112532)) & Text4Edit.Text, DataAccess.ControlTypeName)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub PrintPageIndex(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If _currentId <= 0 Then Exit Sub

            ' Last of the chart-preview handlers; it also ends its query with the common suffix
            ' used by PrintPageList.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142112577) & _currentId.ToString & CallerVerifier.GetString2(-1144051193)

            FormLauncher.ShowChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142112740)) & Text4Edit.Text, DataAccess.ControlTypeName)

        Catch ex As Exception

        End Try

    End Sub


End Class
