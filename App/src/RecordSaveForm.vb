' Copies data from a source record, chosen by the id passed to the constructor, when the Yes
' button is clicked. The SQL statements are built from resource strings, the source id and
' checkbox choices. They run in one transaction on either the SqlClient or the OleDb connection,
' chosen by DataAccess.IsDirty, and an id is read back with a scalar query. The checkboxes can add
' up to two more statements that use that id together with the source id. After commit the form
' shows a notice and opens the grid for the returned id, and any failure before commit is rolled
' back and shown in a message box.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class RecordSaveForm
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Stores the record id that every statement in btnYes_Click appends as its source id.
    ''' </summary>
    Sub New(recordId As Integer)

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()


        ' InitializeComponent() yönteminden sonra başlatma kodu ekleyin.
        sourceId = recordId
    End Sub
    ''' <summary>
    ''' Field initializers run before the rest of the constructor body, so the id passed to New
    ''' replaces this 0.
    ''' </summary>
    Private sourceId As Integer = 0
    ''' <summary>
    ''' Set from the scalar query, and any value of zero or less skips the two optional follow-up
    ''' statements.
    ''' </summary>
    Private createdId As Integer


    Private Sub RecordSaveForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even if loading throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        Try
            ' When TotalPages is 0, only an error message is shown and nothing is written to the
            ' database.
            If FormLauncher.TotalPages = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Bu sürüm için geçerli değildir Pro sürüme geçebilirsiniz"), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' The two branches do the same steps, but the SqlClient branch uses resource strings
            ' 1486, 1492 and 1495 where the OleDb branch uses 1498, 1499 and 1500.
            If DataAccess.IsDirty Then
                Dim myconnS As New SqlConnection(DataAccess.ConnectionString)
                Dim myCommandS As New SqlCommand
                If myconnS.State = ConnectionState.Closed Then myconnS.Open()
                Dim tranS As SqlTransaction
                Dim committedS As Boolean = False
                ' Every command shares this transaction, so the first statement and the follow-ups
                ' commit or roll back together.
                tranS = myconnS.BeginTransaction(IsolationLevel.ReadCommitted)
                myCommandS.Connection = myconnS : myCommandS.Transaction = tranS
                Try
                    ' The checkbox picks one of two literals placed inside the statement, and
                    ' sourceId is appended twice. The text is also left in
                    ' DataAccess.ControlTypeName.
                    DataAccess.ControlTypeName = FormIslemleri.GetResString(1486) & IIf(CheckEdit1.Checked = True, "Açıklama Yazdırılsın", "Yazdırılmasın") & FormIslemleri.GetResString(1487) & FormIslemleri.GetResString(1488) & FormIslemleri.GetResString(1489) & sourceId.ToString & FormIslemleri.GetResString(1490) & FormIslemleri.GetResString(1491) & sourceId.ToString
                    myCommandS.CommandText = DataAccess.ControlTypeName
                    myCommandS.ExecuteNonQuery()
                    myCommandS.CommandText = FormIslemleri.GetResString(1492)
                    ' Runs on the same connection and transaction right after the first statement.
                    ' A DBNull result cannot convert to Integer, so it goes to the Catch and rolls
                    ' back.
                    createdId = myCommandS.ExecuteScalar()
                    If createdId > 0 Then
                        If chkOpenCollection.Checked = True Then
                            DataAccess.ControlTypeName = FormIslemleri.GetResString(1493) & createdId.ToString & FormIslemleri.GetResString(1494) & sourceId.ToString
                            myCommandS.CommandText = DataAccess.ControlTypeName
                            myCommandS.ExecuteNonQuery()
                        End If
                        If chkPrintDeviceTest.Checked = True Then
                            DataAccess.ControlTypeName = FormIslemleri.GetResString(1495) & createdId.ToString & FormIslemleri.GetResString(1496) & sourceId.ToString
                            myCommandS.CommandText = DataAccess.ControlTypeName
                            myCommandS.ExecuteNonQuery()
                        End If
                    End If
                    tranS.Commit()
                    ' Set right after Commit so that if the notice or OpenGridData throws, the
                    ' Catch does not try to roll back a transaction that is already committed.
                    committedS = True
                    GridHelper.ShowWarningNotice(String.Empty)
                    ' Called after a commit whether or not createdId was above zero.
                    FormLauncher.OpenGridData(Me, createdId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, FormIslemleri.GetResString(1497), True)
                Catch ex As Exception
                    If Not committedS Then tranS.Rollback()
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Closes the connection on both success and failure.
                    myconnS.Close()
                End Try
            Else
                Dim myconn As New OleDbConnection(DataAccess2.ConnectionString)
                Dim myCommand As New OleDbCommand
                If myconn.State = ConnectionState.Closed Then myconn.Open()
                Dim trans As OleDbTransaction
                Dim committed As Boolean = False
                ' No isolation level is given here, so the OleDb provider's default is used,
                ' unlike the explicit ReadCommitted in the SqlClient branch.
                trans = myconn.BeginTransaction()
                myCommand.Connection = myconn : myCommand.Transaction = trans
                Try
                    ' Same layout as the SqlClient statement, with only the leading fragment
                    ' different.
                    DataAccess.ControlTypeName = FormIslemleri.GetResString(1498) & IIf(CheckEdit1.Checked = True, "Açıklama Yazdırılsın", "Yazdırılmasın") & FormIslemleri.GetResString(1487) & FormIslemleri.GetResString(1488) & FormIslemleri.GetResString(1489) & sourceId.ToString & FormIslemleri.GetResString(1490) & FormIslemleri.GetResString(1491) & sourceId.ToString
                    myCommand.CommandText = DataAccess.ControlTypeName
                    myCommand.ExecuteNonQuery()
                    myCommand.CommandText = FormIslemleri.GetResString(1499)
                    createdId = myCommand.ExecuteScalar()
                    If createdId > 0 Then
                        If chkOpenCollection.Checked = True Then
                            DataAccess.ControlTypeName = FormIslemleri.GetResString(1493) & createdId.ToString & FormIslemleri.GetResString(1494) & sourceId.ToString
                            myCommand.CommandText = DataAccess.ControlTypeName
                            myCommand.ExecuteNonQuery()
                        End If
                        If chkPrintDeviceTest.Checked = True Then
                            DataAccess.ControlTypeName = FormIslemleri.GetResString(1500) & createdId.ToString & FormIslemleri.GetResString(1496) & sourceId.ToString
                            myCommand.CommandText = DataAccess.ControlTypeName
                            myCommand.ExecuteNonQuery()
                        End If
                    End If
                    trans.Commit()
                    committed = True
                    GridHelper.ShowWarningNotice(String.Empty)
                    FormLauncher.OpenGridData(Me, createdId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, FormIslemleri.GetResString(1497), True)
                Catch ex As Exception
                    ' Rolls back any statements already run when a later step throws before
                    ' commit.
                    If Not committed Then trans.Rollback()
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    myconn.Close()
                End Try
            End If
        Catch ex As Exception
            ' Catches errors outside the inner Try, such as failing to open the connection or to
            ' begin the transaction.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
