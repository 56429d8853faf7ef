' Lists the SQL Server instances registered on the local machine and lets the user show the status
' of, stop or start a service by server name. On load, instance names are read from the 64-bit
' registry into the combo box, and any failure is absorbed so the form still opens. Translation is
' always applied afterwards. The buttons pass the text of ServerNameEdit to DataAccess.
Imports DevExpress.XtraEditors
Imports System.Data.Sql
Imports Microsoft.Win32

Public NotInheritable Class ServerSelectionForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ServerSelectionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Instance names come from the registry, not a network scan.
            GridHelper.FillComboBoxItems(ServerComboBox, ListRegistrySqlInstances(), True, 12, False)
        Catch
        Finally
            ' Sits in Finally so the form is translated whether or not filling the list failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Public Function ListSqlDataSources() As List(Of String)
        Try
            'DataSource(instance) where servername are listed
            Dim SQLSources As DataTable = Nothing
            Dim dr As DataRow = Nothing
            Dim ServerList As New List(Of String)

            ' Column 0 of the returned table is ServerName, so named instances appear without
            ' their instance part.
            SQLSources = SqlDataSourceEnumerator.Instance.GetDataSources()

            For Each dr In SQLSources.Rows
                ServerList.Add(dr.Item(0).ToString)
            Next

            Return ServerList
        Catch
            ' Any failure returns Nothing, not an empty list.
            Return Nothing
        End Try
    End Function

    Public Function ListRegistrySqlInstances() As List(Of String)
        ' The 64-bit view reaches the native SQL Server keys even from a 32-bit process.
        Using reg64 As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64)
            Using subKey As RegistryKey = reg64.OpenSubKey("SOFTWARE\Microsoft\Microsoft SQL Server\Instance Names\SQL")
                Dim listValueName As New List(Of String)
                ' With no SQL Server installed, subKey is Nothing and this throws; the Load
                ' handler catches it.
                Dim servers() As String = subKey.GetValueNames
                For Each instance As String In servers
                    ' For example, machine "PC1" and value name "SQLEXPRESS" give
                    ' "PC1\SQLEXPRESS".
                    listValueName.Add(Environment.MachineName & "\" & instance)
                    Console.WriteLine("Instance: {0} ", instance)
                    ' The value data names the instance's own key, used next to find its protocol
                    ' settings.
                    Dim version As String = subKey.GetValue(instance).ToString()
                    Console.WriteLine("Version: {0}", version)
                    Dim servername As String = String.Format("SOFTWARE\Microsoft\Microsoft SQL Server\{0}\MSSQLServer\SuperSocketNetLib\", version)
                    Using snl As RegistryKey = reg64.OpenSubKey(servername, False)
                        If Not snl Is Nothing Then
                            ' Protocol flags are only written to the console and never reach the
                            ' returned list.
                            Dim tcpip As String = snl.GetValue("TcpIp").ToString()
                            Dim namedpipe As String = snl.GetValue("np").ToString()
                            Dim sharedmemory As String = snl.GetValue("sm").ToString()
                            Console.WriteLine("Protocols - TcpIp: {0}", tcpip)
                            Console.WriteLine("Protocols - Shared Memory: {0}", sharedmemory)
                            Console.WriteLine("Protocols - Named Pipe: {0}", namedpipe)
                        End If
                    End Using
                Next
                Return listValueName
            End Using
        End Using
    End Function

    Private Sub SelectButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectButton.Click

        ' Uses the typed name, not the combo box selection.
        DataAccess.ShowServiceStatus(ServerNameEdit.Text)

    End Sub

    Private Sub ExecuteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExecuteButton.Click

        DataAccess.StopService(ServerNameEdit.Text, Nothing, True)

    End Sub

    Private Sub StartButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartButton.Click

        DataAccess.StartService(ServerNameEdit.Text, Nothing, True)

    End Sub

End Class
