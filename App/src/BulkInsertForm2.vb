' Lets the user reassign Thuoc rows between warehouses, either in bulk or one row at a time. On
' load, the form fills a list of warehouse codes and binds four warehouse lookups to the same Kho
' query. Each pair of lookups gates its own button, and the check runs again on every edit-value
' change. ConfirmButton moves every row whose idkho equals the SecondaryLookup value to the
' PrimaryLookup value. RunButton sets idkho from ThirdLookup on the row whose ID_Thuoc equals
' FourthLookup, and both buttons choose a database by DataAccess.IsDirty, work in one transaction
' and reload GetGridEditorForm18 after committing.
Option Strict Off
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BulkInsertForm2
    ''' <summary>
    ''' Filled by the load handler. ConfirmButton_Click reads only its Count, which sets how many
    ''' times the bulk update runs. It stays Nothing if loading fails before the read.
    ''' </summary>
    Dim warehouseCodes As List(Of String)
    Private Sub BulkInsertForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The query is staged in the shared DataAccess.ControlTypeName string and read back on
            ' the next line. The union puts one fixed row ahead of one row per Kho record.
            DataAccess.ControlTypeName = "SELECT '00000000-0000-0000-0000-000000000000' ,'Kho mặc định'
Union " & "Select OldMaKho,Makho+'-'+Tenkho from Kho "
            warehouseCodes = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
            ' Each lookup keeps its query in Tag and is bound with ID_Kho as the value and Tenkho
            ' as the display text, so EditValue later holds an ID_Kho.
            PrimaryLookup.Tag = "SELECT ID_Kho,Makho,Tenkho FROM Kho WHERE Inactive = 0 ORDER BY Tenkho"
            GridHelper.BindLookUpFromFile(PrimaryLookup, Me.PrimaryLookup.Tag, "ID_Kho", "Tenkho", String.Empty, False, 12)
            FourthLookup.Tag = "SELECT ID_Kho,Makho,Tenkho FROM Kho WHERE Inactive = 0 ORDER BY Tenkho"
            GridHelper.BindLookUpFromFile(FourthLookup, Me.FourthLookup.Tag, "ID_Kho", "Tenkho", String.Empty, False, 12)
            ThirdLookup.Tag = "SELECT ID_Kho,Makho,Tenkho FROM Kho WHERE Inactive = 0 ORDER BY Tenkho"
            GridHelper.BindLookUpFromFile(ThirdLookup, Me.ThirdLookup.Tag, "ID_Kho", "Tenkho", String.Empty, False, 12)
            SecondaryLookup.Tag = "SELECT ID_Kho,Makho,Tenkho FROM Kho WHERE Inactive = 0 ORDER BY Tenkho"
            GridHelper.BindLookUpFromFile(SecondaryLookup, Me.SecondaryLookup.Tag, "ID_Kho", "Tenkho", String.Empty, False, 12)
            ' Runs once here because the edit-value handlers fire only on later changes.
            UpdateConfirmButtonState()
            UpdateRunButtonState()
        Catch ex As Exception
            ' Any load failure shows the message for 10000 ms and leaves the remaining lookups
            ' unbound.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally so labels are translated even when loading fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Enables ConfirmButton only when both PrimaryLookup and SecondaryLookup pass validation. An
    ''' exception from the helper is swallowed and leaves the button as it was.
    ''' </summary>
    Private Sub UpdateConfirmButtonState()
        Try
            ' And, unlike AndAlso, calls the validator on both lookups even when the first one
            ' fails.
            If GridHelper.ValidateLookUpEdit(PrimaryLookup, String.Empty, False, False) And GridHelper.ValidateLookUpEdit(SecondaryLookup, String.Empty, False, False) Then
                ConfirmButton.Enabled = True
            Else
                ConfirmButton.Enabled = False
            End If
        Catch
        End Try
    End Sub
    Private Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        ' True selects a new SqlConnection built from DataAccess.ConnectionString. False uses the
        ' OleDb connection shared through DataAccess2.
        If DataAccess.IsDirty = True Then
            ' Disabled while running so a second click cannot start another batch; it is turned
            ' back on whatever the outcome.
            ConfirmButton.Enabled = False
            Dim oConn = New SqlConnection(DataAccess.ConnectionString), cmd As New SqlCommand, i As Integer
            Try
                ' A failure to open re-enables the button and returns before any transaction
                ' exists.
                If oConn.State = ConnectionState.Closed Then oConn.Open()
            Catch ex As Exception
                ConfirmButton.Enabled = True
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1207"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            Dim myTrans As SqlTransaction = oConn.BeginTransaction
            cmd.Connection = oConn
            cmd.Transaction = myTrans
            Try
                ' The same update runs once per entry in warehouseCodes. With an empty list no row
                ' changes, but the commit and the alert still happen. If warehouseCodes is
                ' Nothing, Count throws here and the Catch rolls back.
                For i = 0 To warehouseCodes.Count - 1
                    DataAccess.ControlTypeName = "update Thuoc set idkho =@idkho ,NgaySua =@NgaySua where idkho = @oldkho"
                    cmd.CommandText = DataAccess.ControlTypeName
                    ' The command is reused across passes, so without clearing, the second pass
                    ' would add duplicate parameter names.
                    cmd.Parameters.Clear()
                    ' EditValue.ToString throws when a lookup holds Nothing; the exception reaches
                    ' the Catch, which rolls back.
                    cmd.Parameters.AddWithValue("@idkho", PrimaryLookup.EditValue.ToString())
                    cmd.Parameters.AddWithValue("@NgaySua", Date.Now)
                    cmd.Parameters.AddWithValue("@oldkho", SecondaryLookup.EditValue.ToString())
                    cmd.ExecuteNonQuery()
                Next
                myTrans.Commit()
                ' The reload runs after the commit so the other form reads the updated rows.
                ServiceRegistry.GetGridEditorForm18().ReloadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("1723"), 5000)
            Catch ex As Exception
                ' After Commit the transaction's Connection becomes Nothing. A failure in the
                ' reload or the alert therefore skips Rollback, which would itself throw on a
                ' finished transaction.
                If myTrans.Connection IsNot Nothing Then myTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1207"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ConfirmButton.Enabled = True
                oConn.Close()
            End Try
        Else
            ConfirmButton.Enabled = False
            Dim i As Integer
            Dim oConnMDB = New OleDbConnection
            Dim cmd As New OleDbCommand
            ' The new OleDbConnection is replaced by the shared one. Opening only when it is
            ' Closed lets an already open shared connection be reused.
            oConnMDB = DataAccess2.SharedConnection
            If oConnMDB.State = ConnectionState.Closed Then oConnMDB.Open()
            Dim myTrans As OleDbTransaction = oConnMDB.BeginTransaction
            cmd.Connection = oConnMDB
            cmd.Transaction = myTrans
            Try
                For i = 0 To warehouseCodes.Count - 1
                    ' OleDb binds ? markers by position, so the three parameters must be added in
                    ' this order; their names are ignored.
                    DataAccess.ControlTypeName = "update Thuoc set idkho =? ,NgaySua =? where idkho = ?"
                    cmd.CommandText = DataAccess.ControlTypeName
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@idkho", PrimaryLookup.EditValue.ToString())
                    ' The date is typed explicitly as OleDbType.Date rather than inferred by
                    ' AddWithValue.
                    cmd.Parameters.Add("@NgaySua", OleDbType.Date).Value = Date.Now
                    cmd.Parameters.AddWithValue("@oldkho", SecondaryLookup.EditValue.ToString())
                    cmd.ExecuteNonQuery()
                Next
                myTrans.Commit()
                ServiceRegistry.GetGridEditorForm18().ReloadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("1723"), 5000)
            Catch ex As Exception
                If myTrans.Connection IsNot Nothing Then myTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1207"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ConfirmButton.Enabled = True
                ' This closes the shared connection, so the next use reopens it through the Closed
                ' check.
                oConnMDB.Close()
            End Try
        End If
    End Sub
    Private Sub PrimaryLookup_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrimaryLookup.EditValueChanged
        UpdateConfirmButtonState()
    End Sub
    Private Sub SecondaryLookup_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondaryLookup.EditValueChanged
        UpdateConfirmButtonState()
    End Sub
    ''' <summary>
    ''' Same rule as UpdateConfirmButtonState, applied to FourthLookup and ThirdLookup to gate
    ''' RunButton.
    ''' </summary>
    Private Sub UpdateRunButtonState()
        Try
            If GridHelper.ValidateLookUpEdit(FourthLookup, String.Empty, False, False) And GridHelper.ValidateLookUpEdit(ThirdLookup, String.Empty, False, False) Then
                RunButton.Enabled = True
            Else
                RunButton.Enabled = False
            End If
        Catch
        End Try
    End Sub
    Private Sub FourthLookup_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FourthLookup.EditValueChanged
        UpdateRunButtonState()
    End Sub
    Private Sub ThirdLookup_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdLookup.EditValueChanged
        UpdateRunButtonState()
    End Sub
    ''' <summary>
    ''' Updates one Thuoc row, using the same connection choice, transaction and rollback guard as
    ''' ConfirmButton_Click. Parameters are not cleared because the command is new on each click.
    ''' </summary>
    Private Sub RunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunButton.Click
        If DataAccess.IsDirty = True Then
            RunButton.Enabled = False
            Dim oConn = New SqlConnection(DataAccess.ConnectionString), cmd As New SqlCommand
            Try
                If oConn.State = ConnectionState.Closed Then oConn.Open()
            Catch ex As Exception
                RunButton.Enabled = True
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1207"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            Dim myTrans As SqlTransaction = oConn.BeginTransaction
            cmd.Connection = oConn
            cmd.Transaction = myTrans
            Try
                DataAccess.ControlTypeName = "update Thuoc set idkho =@idkho where ID_Thuoc=@idthuoc"
                cmd.CommandText = DataAccess.ControlTypeName
                ' Convert.ToString turns an EditValue of Nothing into an empty string instead of
                ' throwing, so an unselected lookup reaches the database rather than failing here.
                cmd.Parameters.AddWithValue("@idkho", Convert.ToString(ThirdLookup.EditValue))
                cmd.Parameters.AddWithValue("@idthuoc", Convert.ToString(FourthLookup.EditValue))
                cmd.ExecuteNonQuery()
                myTrans.Commit()
                ServiceRegistry.GetGridEditorForm18().ReloadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("1723"), 5000)
            Catch ex As Exception
                If myTrans.Connection IsNot Nothing Then myTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1207"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                RunButton.Enabled = True
                oConn.Close()
            End Try
        Else
            RunButton.Enabled = False
            Dim oConnMDB = New OleDbConnection
            Dim cmd As New OleDbCommand
            oConnMDB = DataAccess2.SharedConnection
            If oConnMDB.State = ConnectionState.Closed Then oConnMDB.Open()
            Dim myTrans As OleDbTransaction = oConnMDB.BeginTransaction
            cmd.Connection = oConnMDB
            cmd.Transaction = myTrans
            Try
                DataAccess.ControlTypeName = "update Thuoc set idkho =? where ID_Thuoc=?"
                cmd.CommandText = DataAccess.ControlTypeName
                ' Also positional: the idkho value must come before the ID_Thuoc value to match
                ' the order of the ? markers.
                cmd.Parameters.AddWithValue("@idkho", Convert.ToString(ThirdLookup.EditValue))
                cmd.Parameters.AddWithValue("@idthuoc", Convert.ToString(FourthLookup.EditValue))
                cmd.ExecuteNonQuery()
                myTrans.Commit()
                ServiceRegistry.GetGridEditorForm18().ReloadData()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("1723"), 5000)
            Catch ex As Exception
                If myTrans.Connection IsNot Nothing Then myTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1207"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                RunButton.Enabled = True
                oConnMDB.Close()
            End Try
        End If
    End Sub
End Class
