' Sets the codice_gruppo_web column in database tables picked through four lookup editors, either
' once for each company code or for a whole table at once. Load reads the company codes into a
' list, binds the lookups and sets the starting enabled state of both action buttons. Each lookup
' change then re-runs the matching enable check. Both actions choose SqlClient or OleDb from
' DataAccess.IsDirty, put the statement text in DataAccess.ControlTypeName, run it inside a
' transaction and reload the data browser form after a commit.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public NotInheritable Class BulkUpdateForm

    'DECLARE class objects
    Private aziende As List(Of String)

    Private Sub BulkUpdateForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' DataAccess.ControlTypeName is shared state that holds the current SQL text; every
            ' action below overwrites it before running.
            DataAccess.ControlTypeName = "select codice_azienda from aziende"
            aziende = DataAccess2.ReadStringList(DataAccess.ControlTypeName)

            PrimaryLookup.Tag = "brands è la tabella in cui vuoi inserire il gruppo web"
            GridHelper.BindLookUpFromFile(PrimaryLookup, CStr(PrimaryLookup.Tag), "codice_azienda", "", String.Empty, False, 12)

            UpperLookup.Tag = "tag_web_gruppi"
            GridHelper.BindLookUpFromFile(UpperLookup, CStr(UpperLookup.Tag), "codice_azienda", "", String.Empty, False, 12)

            LowerLookup.Tag = "brands è la tabella in cui vuoi inserire il gruppo web"
            GridHelper.BindLookUpFromFile(LowerLookup, CStr(LowerLookup.Tag), "codice_azienda", "", String.Empty, False, 12)

            SecondaryLookup.Tag = "tb_brand è la tabella in cui vuoi inserire il gruppo web"
            GridHelper.BindLookUpFromFile(SecondaryLookup, CStr(SecondaryLookup.Tag), "codice_azienda", "codice", String.Empty, False, 12)

            ' Calls the parameterless overloads so both buttons start in the right enabled state
            ' before the user touches any lookup.
            InsertButton_Click()
            ApplyButton_Click()

        Catch ex As Exception
            ' Any load failure shows a ten-second alert instead of a dialog, and the form still
            ' opens.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Sits in Finally so the form is translated even when loading fails partway.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    'InsertButton is enabled only if both lookups of the first group are valid
    Private Sub InsertButton_Click()
        Try
            ' Non-short-circuit And runs both validations even when the first fails. Any exception
            ' is swallowed and leaves Enabled as it was.
            If GridHelper.ValidateLookUpEdit(PrimaryLookup, String.Empty, False, False) And GridHelper.ValidateLookUpEdit(SecondaryLookup, String.Empty, False, False) Then
                InsertButton.Enabled = True
            Else
                InsertButton.Enabled = False
            End If
        Catch
        End Try

    End Sub

    Private Sub InsertButton_Click(sender As Object, e As EventArgs) Handles InsertButton.Click

        ' Disabled at once so a second click can't start another run while this one works; every
        ' exit path below turns it back on.
        InsertButton.Enabled = False

        ' IsDirty picks the provider: True opens a new SqlClient connection from the connection
        ' string, False reuses the shared OleDb connection.
        If DataAccess.IsDirty Then
            Dim sqlconnection1 As New SqlConnection(DataAccess.ConnectionString)
            Dim sqlcmd As New SqlCommand
            Try
                If sqlconnection1.State = ConnectionState.Closed Then
                    sqlconnection1.Open()
                End If
            Catch ex As Exception
                ' A failed open returns before any transaction exists, so the button must be
                ' turned back on here.
                InsertButton.Enabled = True
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            Dim sqltrans As SqlTransaction
            sqltrans = sqlconnection1.BeginTransaction

            sqlcmd.Connection = sqlconnection1
            sqlcmd.Transaction = sqltrans
            Try
                ' All updates share one transaction. With three company codes, three UPDATE
                ' statements run and commit together; if the second fails, the rollback also
                ' undoes the first.
                For i = 0 To aziende.Count - 1
                    ' The PrimaryLookup value is the target table and the SecondaryLookup value is
                    ' the assigned group; only the company code goes in as a parameter.
                    DataAccess.ControlTypeName = "update " & PrimaryLookup.EditValue.ToString & " set codice_gruppo_web ='" & SecondaryLookup.EditValue.ToString & "' where codice_azienda = @codice_azienda"
                    sqlcmd.CommandText = DataAccess.ControlTypeName
                    ' The same command object is reused on every pass, so the previous parameter
                    ' must be cleared before adding the next one.
                    sqlcmd.Parameters.Clear()
                    sqlcmd.Parameters.AddWithValue("@codice_azienda", aziende.Item(i))
                    sqlcmd.ExecuteNonQuery()
                Next
                sqltrans.Commit()
                Call ServiceRegistry.GetDataBrowserForm2().LoadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Operazione eseguita"), 5000)
            Catch ex As Exception
                ' After a commit or rollback, ADO.NET sets the transaction's Connection to
                ' Nothing, so this check skips a second rollback when the failure came after
                ' Commit, such as in LoadData.
                If sqltrans.Connection IsNot Nothing Then sqltrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                InsertButton.Enabled = True
                ' Closing here ends the connection on every path; the SQL connection is local to
                ' this click.
                sqlconnection1.Close()
            End Try
        Else
            Dim oldbconnection1 As New OleDbConnection
            Dim oldbcmd As New OleDbCommand
            ' The new OleDbConnection is replaced by the shared one; because it is shared, it is
            ' opened only when found closed.
            oldbconnection1 = DataAccess2.SharedConnection
            If oldbconnection1.State = ConnectionState.Closed Then
                oldbconnection1.Open()
            End If
            Dim oldbtrans As OleDbTransaction
            oldbtrans = oldbconnection1.BeginTransaction

            oldbcmd.Connection = oldbconnection1
            oldbcmd.Transaction = oldbtrans
            Try
                For i = 0 To aziende.Count - 1
                    ' OleDb binds parameters by position through the ? placeholder, so the name
                    ' given below has no effect and the order of adding is what counts.
                    DataAccess.ControlTypeName = "update " & PrimaryLookup.EditValue.ToString & " set codice_gruppo_web ='" & SecondaryLookup.EditValue.ToString & "' where codice_azienda = ?"
                    oldbcmd.CommandText = DataAccess.ControlTypeName
                    oldbcmd.Parameters.Clear()
                    oldbcmd.Parameters.AddWithValue("@codice_azienda", aziende.Item(i))
                    oldbcmd.ExecuteNonQuery()
                Next
                oldbtrans.Commit()
                Call ServiceRegistry.GetDataBrowserForm2().LoadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Operazione eseguita"), 5000)
            Catch ex As Exception
                If oldbtrans.Connection IsNot Nothing Then oldbtrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                InsertButton.Enabled = True
                ' Closes the shared connection, which is why the open above and the one in
                ' ApplyButton_Click first check State.
                oldbconnection1.Close()
            End Try
        End If

    End Sub

    Private Sub PrimaryLookup_EditValueChanged(sender As Object, e As EventArgs) Handles PrimaryLookup.EditValueChanged
        InsertButton_Click()
    End Sub

    Private Sub SecondaryLookup_EditValueChanged(sender As Object, e As EventArgs) Handles SecondaryLookup.EditValueChanged
        InsertButton_Click()
    End Sub

    'ApplyButton is enabled only if both lookups of the tags group are valid
    Private Sub ApplyButton_Click()
        Try
            ' Same pattern as the insert check: both tag-group lookups must validate, and
            ' exceptions leave the button unchanged.
            If GridHelper.ValidateLookUpEdit(UpperLookup, String.Empty, False, False) And GridHelper.ValidateLookUpEdit(LowerLookup, String.Empty, False, False) Then
                ApplyButton.Enabled = True
            Else
                ApplyButton.Enabled = False
            End If
        Catch
        End Try

    End Sub

    Private Sub UpperLookup_EditValueChanged(sender As Object, e As EventArgs) Handles UpperLookup.EditValueChanged
        ApplyButton_Click()
    End Sub

    Private Sub LowerLookup_EditValueChanged(sender As Object, e As EventArgs) Handles LowerLookup.EditValueChanged
        ApplyButton_Click()
    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click

        ' Disabled for the length of the run and turned back on in Finally on the SqlClient path,
        ' or on an early return after a failed open.
        ApplyButton.Enabled = False

        If DataAccess.IsDirty Then
            Dim sqlconnection1 As New SqlConnection(DataAccess.ConnectionString)
            Dim sqlcmd As New SqlCommand
            Try
                If sqlconnection1.State = ConnectionState.Closed Then
                    sqlconnection1.Open()
                End If
            Catch ex As Exception
                ApplyButton.Enabled = True
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            Dim sqltrans As SqlTransaction
            sqltrans = sqlconnection1.BeginTransaction

            sqlcmd.Connection = sqlconnection1
            sqlcmd.Transaction = sqltrans
            Try
                ' Has no WHERE clause, so every row of the table chosen in LowerLookup gets the
                ' UpperLookup value in a single statement.
                DataAccess.ControlTypeName = "update " & LowerLookup.EditValue & " set codice_gruppo_web ='" & UpperLookup.EditValue & "'"
                sqlcmd.CommandText = DataAccess.ControlTypeName
                sqlcmd.ExecuteNonQuery()
                ' The single statement is committed only after it succeeds; a failure goes to the
                ' rollback below.
                sqltrans.Commit()
                Call ServiceRegistry.GetDataBrowserForm2().LoadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Operazione eseguita"), 5000)
            Catch ex As Exception
                ' Skips the rollback when the transaction already finished, as on the insert path.
                If sqltrans.Connection IsNot Nothing Then sqltrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ApplyButton.Enabled = True
                sqlconnection1.Close()
            End Try
        Else
            Dim oldbconnection1 As New OleDbConnection
            Dim oldbcmd As New OleDbCommand
            oldbconnection1 = DataAccess2.SharedConnection
            ' Unlike the SqlClient branch, the open sits outside any Try, so an open failure
            ' leaves the method with the button still disabled.
            If oldbconnection1.State = ConnectionState.Closed Then
                oldbconnection1.Open()
            End If
            Dim oldbtrans As OleDbTransaction
            oldbtrans = oldbconnection1.BeginTransaction

            oldbcmd.Connection = oldbconnection1
            oldbcmd.Transaction = oldbtrans
            Try
                ' Same statement as the SqlClient branch; it takes no parameters, so there is
                ' nothing to bind or clear.
                DataAccess.ControlTypeName = "update " & LowerLookup.EditValue & " set codice_gruppo_web ='" & UpperLookup.EditValue & "'"
                oldbcmd.CommandText = DataAccess.ControlTypeName
                oldbcmd.ExecuteNonQuery()
                oldbtrans.Commit()
                Call ServiceRegistry.GetDataBrowserForm2().LoadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Operazione eseguita"), 5000)
            Catch ex As Exception
                If oldbtrans.Connection IsNot Nothing Then oldbtrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ApplyButton.Enabled = True
                ' Closes the shared OleDb connection, so the next action must reopen it.
                oldbconnection1.Close()
            End Try
        End If

    End Sub
End Class
