' Shared helpers on the partial DataAccess class that move query results into DevExpress editors
' and grids, read one worksheet of an Excel workbook into a DataTable, find or insert a
' single-column row, and build a list of names from a registry key. The lookup and combo binders
' run a query through ExecuteQueryReader, load the reader into a new DataTable and assign it as
' the DataSource with value and display members; an empty result sets the members and a null
' DataSource. The lookup binders add columns only when the editor has no visible columns.
' BindLookUpFromQuery and BindSearchLookUp wrap their work in
' DataAccess2.SetControlsEnabled(False) and (True). Each method catches its own errors and reports
' them with GridHelper.ShowTimedAlert or a message box instead of throwing, except
' BindGridFromConnection, which discards them.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataAccess

    ''' <summary>
    ''' Counts rows whose oWHERE column equals trackingid. When at least one exists, it returns that
    ''' count as text, for example "1" or "3". Otherwise it inserts one row and returns the new
    ''' identity. An empty trackingid returns "" without touching the database, and so does any
    ''' exception, after a message box is shown.
    ''' </summary>
    Public Shared Function LookupOrInsertId(ByVal cmd As OleDbCommand, ByVal tableName As String, ByVal oWHERE As String, ByVal trackingid As String, ByVal pLastID As Short) As String
        Dim result As String
        Try
            If trackingid.Length = 0 Then
                result = ""
                Return result
            End If
            ' Only the value is bound as a parameter. The table and column names are pasted into
            ' the SQL text, so they must already be valid identifiers.
            cmd.CommandText = "SELECT COUNT(*) FROM " & tableName & " WHERE " & oWHERE & "=?"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@p1", trackingid)
            Dim iAudit As Integer = CInt(cmd.ExecuteScalar())
            cmd.Parameters.Clear()

            If iAudit > 0 Then
                result = CStr(iAudit)
                Return result
            Else
                ' The INSERT text is also kept in the shared ControlTypeName before it is put on
                ' the command.
                ControlTypeName = "INSERT INTO " & tableName & " (" & oWHERE & ") VALUES(?)"
                cmd.CommandText = ControlTypeName
                cmd.Parameters.Clear()
                ' The value passes through AppHelper.TruncateWithWarning with pLastID before it is
                ' bound.
                cmd.Parameters.AddWithValue("@p1", AppHelper.TruncateWithWarning(trackingid, pLastID, Nothing, String.Empty, Nothing, String.Empty, String.Empty))
                cmd.ExecuteScalar()
                cmd.Parameters.Clear()

                ' This must run right after the INSERT on the same command and connection.
                ' @@IDENTITY reports the last identity value generated in that session, so another
                ' insert in between would change the result.
                cmd.CommandText = "SELECT @@IDENTITY"
                iAudit = CInt(cmd.ExecuteScalar())
                result = CStr(iAudit)
            End If

        Catch ep As Exception
            XtraMessageBox.Show("Error DataBase Description" & ep.Message.ToString(), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ""
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Opens the workbook through OLE DB and returns the first table filled from the chosen sheet,
    ''' or Nothing after a timed alert if opening or reading fails. The connection is disposed in
    ''' Finally on both paths, and the returned DataTable stays usable because Fill has already
    ''' copied the rows into memory.
    ''' </summary>
    Public Shared Function LoadWorkbookTable(ByVal FileName As String, ByVal _IsOSX As Boolean, ByVal tableName As String) As DataTable
        Dim constr As OleDbConnection = Nothing
        Try
            Dim dsRawPlot As DataSet
            Dim ProviderName As String
            ' The provider is chosen only by the _IsOSX flag: Jet 4.0 when it is True, ACE 12.0
            ' otherwise. Both are given "Excel 8.0" as the extended property.
            If _IsOSX Then ProviderName = "Microsoft.Jet.OLEDB.4.0" Else ProviderName = "Microsoft.ACE.OLEDB.12.0"
            constr = New OleDbConnection("Data Source=" & FileName & ";Provider=" & ProviderName & ";Extended Properties= Excel 8.0")
            constr.Open()
            ' Worksheets appear in the schema with a trailing "$" and named ranges do not. The
            ' sheet named by tableName is used when listed; otherwise the first entry ending in "$",
            ' and tableName itself only if no entry ends in "$".
            Dim newTableName As String = tableName & "$"
            '' Step 3, Check existing the tableName from Excel book.
            Dim objOleDBdr As Object
            Dim firstSheet As String = Nothing
            ' Example with tableName "data" and schema rows "Summary$" then "Data$". The first row
            ' does not match, but it ends in "$", so firstSheet becomes "Summary$". The second row
            ' matches ignoring case, so firstSheet becomes "Data$" and the loop exits.
            For Each objOleDBdr In constr.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing).Rows
                If String.Equals(objOleDBdr("TABLE_NAME").ToString, tableName & "$", StringComparison.OrdinalIgnoreCase) Then
                    firstSheet = objOleDBdr("TABLE_NAME").ToString
                    '// aditional, exit at first finded
                    Exit For
                End If
                '//this trick using ende with $
                If firstSheet Is Nothing AndAlso objOleDBdr("TABLE_NAME").ToString.EndsWith("$") Then
                    firstSheet = objOleDBdr("TABLE_NAME").ToString
                End If
            Next
            If firstSheet IsNot Nothing Then newTableName = firstSheet
            Dim adapter As OleDbDataAdapter
            ' Creating the adapter does not run the query. Errors from a bad sheet name therefore
            ' surface in Fill below, not in this Try.
            Try
                adapter = New OleDbDataAdapter("SELECT * FROM [" & newTableName & "]", constr)
            Catch ex As Exception
                adapter = New OleDbDataAdapter("SELECT * FROM [Sheet1$]", constr)
            End Try
            ' Maps the adapter's default "Table" name so the filled table is named "Sheet1",
            ' whichever sheet was read.
            adapter.TableMappings.Add("Table", "Sheet1")
            dsRawPlot = New DataSet
            adapter.Fill(dsRawPlot)
            Return dsRawPlot.Tables(0)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("File tidak bisa di akses" & ex.Message.ToString, 10000)
        Finally
            If constr IsNot Nothing Then constr.Dispose()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds one name per value stored under the iphlpsvc ProxyMgr key. Each name is the machine
    ''' name, joined with "-" and the value name. For machine "PC01" and value "Ethernet 2" the
    ''' result is "PC01-Ethernet 2". A missing key gives an empty list, and an exception gives
    ''' Nothing after a timed alert.
    ''' </summary>
    Public Shared Function ListRegistryEntries() As List(Of String)

        Try

            Dim windowsDisplayNames As List(Of String) = New List(Of String)

            Dim machinename As String = Environment.MachineName

            ' Opens HKEY_LOCAL_MACHINE in the view that matches the OS bitness, so a 32-bit
            ' process on a 64-bit OS still reads the 64-bit hive.
            Dim arch As RegistryView = If(Environment.Is64BitOperatingSystem, RegistryView.Registry64, RegistryView.Registry32)

            Using hklmReg As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, arch)

                Using regKey As RegistryKey = hklmReg.OpenSubKey("SYSTEM\CurrentControlSet\Services\iphlpsvc\Parameters\ProxyMgr", False)

                    If regKey IsNot Nothing Then

                        Dim proxymacs() As String = regKey.GetValueNames()

                        For i As Integer = 0 To proxymacs.Length - 1

                            Dim displayPart As String = proxymacs(i)

                            ' The value "Local Area Connection" maps to the bare machine name,
                            ' with no suffix.
                            If displayPart = "Local Area Connection" Then
                                windowsDisplayNames.Add(machinename)
                            Else
                                windowsDisplayNames.Add(machinename & "-" & displayPart)
                            End If

                        Next

                    End If

                End Using

            End Using

            Return windowsDisplayNames

        Catch ex As Exception

            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Replaces the combo's items with ListRegistryEntries' names inside BeginUpdate/EndUpdate, so
    ''' the editor redraws once. A Nothing list leaves the combo empty.
    ''' </summary>
    Public Shared Sub FillComboWithRegistry(ByVal cb As ComboBoxEdit)

        Dim cbs As ComboBoxItemCollection = cb.Properties.Items

        Try

            cbs.BeginUpdate()

            cbs.Clear()

            Dim ls As List(Of String) = ListRegistryEntries()

            If ls IsNot Nothing Then
                For Each name As String In ls
                    cbs.Add(name)
                Next
            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)

        Finally

            ' EndUpdate and ShowPopup run in Finally, so the popup opens even after an error,
            ' possibly with no items.
            cbs.EndUpdate()
            cb.ShowPopup()

        End Try

    End Sub

    ''' <summary>
    ''' Runs cbSQL on connstr and binds the rows to the lookup. Controls stay disabled from the
    ''' start until Finally, including on the early Return, which also closes the reader.
    ''' </summary>
    Public Shared Sub BindLookUpFromQuery(ByVal cb As LookUpEdit _
                       , ByVal cbSQL As String _
                       , ByVal cbValueMember As String _
                       , ByVal cbDisplayMember As String _
                       , ByVal connstr As String _
                       , ByVal ButuhDadakanKolom As String _
                       , inDropDownRows As Boolean _
                       , cbDropDownRows As Byte)
        Dim idreader As SqlDataReader = Nothing
        Try
            DataAccess2.SetControlsEnabled(False)

            Dim dt As New DataTable()

            If cb.Properties.DataSource IsNot Nothing Then
                cb.Properties.DataSource = Nothing
            End If

            Dim i As Integer
            Dim x As LookUpColumnInfoCollection
            idreader = ExecuteQueryReader(connstr, cbSQL, True)
            ' Nothing means ExecuteQueryReader has already shown the SQL error.
            If idreader Is Nothing Then Return

            If idreader.HasRows Then
                dt.Load(idreader)

                cb.Properties.DataSource = dt
                cb.Properties.ValueMember = cbValueMember
                cb.Properties.DisplayMember = cbDisplayMember
                ' Columns are built only on the first bind, while none are visible, so repeat
                ' calls keep the existing layout and add no duplicates. The value column goes at
                ' index 0, hidden, and the display column at index 1. AutoSearchColumnIndex = 1
                ' below relies on that order.
                If cb.Properties.Columns.VisibleCount = 0 Then
                    x = cb.Properties.Columns
                    x.Add(New LookUpColumnInfo(cbValueMember, 0))
                    cb.Properties.Columns(0).Visible = False
                    x.Add(New LookUpColumnInfo(cbDisplayMember))
                    ' ButuhDadakanKolom is split on commas exactly as given, with no trimming, so
                    ' "Code, Name" adds a column named " Name". With extra columns, clicking a
                    ' header starts an auto search, and inDropDownRows picks popup-only search
                    ' over auto filter.
                    If ButuhDadakanKolom.Length > 0 Then

                        Dim ArrButuhDadakanKolom() As String = ButuhDadakanKolom.Split(","c)
                        For i = 0 To ArrButuhDadakanKolom.Length - 1
                            x.Add(New LookUpColumnInfo(ArrButuhDadakanKolom(i)))
                        Next

                        cb.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        cb.Properties.HeaderClickMode = HeaderClickMode.AutoSearch

                        If inDropDownRows Then
                            cb.Properties.SearchMode = SearchMode.OnlyInPopup
                        Else
                            cb.Properties.SearchMode = SearchMode.AutoFilter
                        End If

                    Else
                        cb.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        cb.Properties.HeaderClickMode = HeaderClickMode.Default
                        cb.Properties.SearchMode = SearchMode.AutoFilter
                    End If

                End If

                cb.Properties.AutoSearchColumnIndex = 1

                ' DropDownRows is the smaller of the row count and cbDropDownRows. 3 rows with a
                ' cap of 10 gives 3, and 25 rows gives 10.
                If dt.Rows.Count < cbDropDownRows Then
                    cb.Properties.DropDownRows = dt.Rows.Count
                Else
                    cb.Properties.DropDownRows = cbDropDownRows
                End If
            Else

                cb.Properties.ValueMember = cbValueMember
                cb.Properties.DisplayMember = cbDisplayMember
                cb.Properties.DataSource = Nothing
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)
        Finally
            If idreader IsNot Nothing Then idreader.Close()
            DataAccess2.SetControlsEnabled(True)
        End Try

    End Sub

    ''' <summary>
    ''' Same binding and column rules as BindLookUpFromQuery, but the caller supplies the reader.
    ''' This method neither closes it nor disables controls, and a Nothing ButuhDadakanKolom ends in
    ''' the Catch alert through .Length.
    ''' </summary>
    Public Shared Sub BindLookUpFromReader(ByVal cb As LookUpEdit _
                     , ByVal idreader As SqlDataReader _
                     , ByVal cbValueMember As String _
                     , ByVal cbDisplayMember As String _
                     , ByVal ButuhDadakanKolom As String _
                     , inDropDownRows As Boolean _
                     , cbDropDownRows As Byte)
        Try
            Dim dt As New DataTable()
            If cb.Properties.DataSource IsNot Nothing Then
                cb.Properties.DataSource = Nothing
            End If
            If idreader.HasRows Then
                dt.Load(idreader)
                cb.Properties.DataSource = dt
                cb.Properties.ValueMember = cbValueMember
                cb.Properties.DisplayMember = cbDisplayMember

                If cb.Properties.Columns.VisibleCount = 0 Then
                    Dim i As Integer
                    Dim x As LookUpColumnInfoCollection = cb.Properties.Columns
                    x.Add(New LookUpColumnInfo(cbValueMember, 0))
                    cb.Properties.Columns(0).Visible = False
                    x.Add(New LookUpColumnInfo(cbDisplayMember))
                    If ButuhDadakanKolom.Length > 0 Then
                        Dim ArrButuhDadakanKolom() As String = ButuhDadakanKolom.Split(","c)
                        For i = 0 To ArrButuhDadakanKolom.Length - 1
                            x.Add(New LookUpColumnInfo(ArrButuhDadakanKolom(i)))
                        Next
                        cb.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        cb.Properties.HeaderClickMode = HeaderClickMode.AutoSearch
                        If inDropDownRows Then
                            cb.Properties.SearchMode = SearchMode.OnlyInPopup
                        Else
                            cb.Properties.SearchMode = SearchMode.AutoFilter
                        End If
                    Else
                        cb.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        cb.Properties.HeaderClickMode = HeaderClickMode.Default
                        cb.Properties.SearchMode = SearchMode.AutoFilter
                    End If
                End If
                cb.Properties.AutoSearchColumnIndex = 1
                If dt.Rows.Count < cbDropDownRows Then
                    cb.Properties.DropDownRows = dt.Rows.Count
                Else
                    cb.Properties.DropDownRows = cbDropDownRows
                End If
            Else
                cb.Properties.ValueMember = cbValueMember
                cb.Properties.DisplayMember = cbDisplayMember
                cb.Properties.DataSource = Nothing
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Sub BindGridFromCache(ByVal gctrl As GridControl, ByVal cbSQL As String)
        Try
            ' FillTable gives Nothing when the query fails; the assignment is then skipped, so the
            ' grid keeps its previous DataSource.
            Dim table As DataTable = FillTable(cbSQL, "Table")
            ' Binds the table's DefaultView rather than the table itself.
            If table IsNot Nothing Then gctrl.DataSource = table.DefaultView
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills from the shared Connection. Any exception is swallowed silently and the grid keeps its
    ''' previous DataSource.
    ''' </summary>
    Public Shared Sub BindGridFromConnection(ByVal gctrl As GridControl, ByVal cbSQL As String)
        Try
            gctrl.DataSource = FillDataTable(cbSQL, "Table", Connection).DefaultView
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Like BindGridFromCache, but the connection string is passed in; a Nothing table leaves the
    ''' grid unchanged.
    ''' </summary>
    Public Shared Sub BindGridToQuery(ByVal gctrl As GridControl, ByVal cbSQL As String, ByVal connstr As String)
        Try
            Dim table As DataTable = FillDataTableFromConnString(cbSQL, "Table", connstr)
            If table IsNot Nothing Then gctrl.DataSource = table.DefaultView
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Queries through ConnectionString2 and binds the DataTable itself, not its DefaultView. An
    ''' empty result closes the reader and clears the grid.
    ''' </summary>
    Public Shared Sub BindGridFromReader(ByVal gctrl As GridControl, ByVal cbSQL As String)
        Try
            Dim idreader As SqlDataReader
            Dim dtab As New DataTable()
            idreader = ExecuteQueryReader(ConnectionString2, cbSQL, True)

            If idreader.HasRows Then
                dtab.Load(idreader)
                gctrl.DataSource = dtab
            Else
                idreader.Close()
                gctrl.DataSource = Nothing
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The view auto-populates its columns from the loaded table, so every column the query returns
    ''' is shown. The view is then made read-only with find-panel highlighting, whether or not rows
    ''' came back.
    ''' </summary>
    Public Shared Sub BindSearchLookUp(ByVal slEdit As SearchLookUpEdit _
                     , ByVal slgc As GridView _
                     , ByVal cbSQL As String _
                     , ByVal cbValueMember As String _
                     , ByVal cbDisplayMember As String _
                     , ByVal connstr As String _
                     , ByVal cbDisplayMember2 As String _
                     , ByVal hbs As Boolean)
        Try

            DataAccess2.SetControlsEnabled(False)
            Dim idreader As SqlDataReader
            Dim dt As New DataTable()

            ' Detaching the old source first keeps the editor from holding a stale table while the
            ' new one loads.
            If slEdit.Properties.DataSource IsNot Nothing Then
                slEdit.Properties.DataSource = Nothing
            End If

            idreader = ExecuteQueryReader(connstr, cbSQL, True)
            If idreader.HasRows Then
                dt.Load(idreader)
                slgc.OptionsBehavior.AutoPopulateColumns = True
                slEdit.Properties.DataSource = dt
                slEdit.Properties.ValueMember = cbValueMember
                slEdit.Properties.DisplayMember = cbDisplayMember
            Else
                idreader.Close()
                slEdit.Properties.ValueMember = cbValueMember
                slEdit.Properties.DisplayMember = cbDisplayMember
                slEdit.Properties.DataSource = Nothing
            End If

            slgc.OptionsBehavior.Editable = False
            slgc.OptionsFind.HighlightFindResults = True

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)
        Finally
            DataAccess2.SetControlsEnabled(True)
        End Try

    End Sub

    ''' <summary>
    ''' With rows, the value and display members are set before DataSource, so the items are built
    ''' with the right fields. An empty result closes the reader and leaves the editor with no
    ''' source.
    ''' </summary>
    Public Shared Sub BindCheckedComboBox(ByVal CheckEdit As CheckedComboBoxEdit, ByVal SQLString As String, ByVal Val As String, ByVal Disp As String, ByVal Connstr As String)

        Try

            Dim idreader As SqlDataReader
            Dim dtab As New DataTable()

            idreader = ExecuteQueryReader(Connstr, SQLString, True)

            If idreader.HasRows Then
                dtab.Load(idreader)
                With CheckEdit
                    .Properties.ValueMember = Val
                    .Properties.DisplayMember = Disp
                    .Properties.DataSource = dtab
                End With
            Else
                idreader.Close()
                CheckEdit.Properties.ValueMember = Val
                CheckEdit.Properties.DisplayMember = Disp
                CheckEdit.Properties.DataSource = Nothing
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)

        End Try

    End Sub

    ''' <summary>
    ''' Binds a repository item, so every in-grid editor created from riEditX shares the same table.
    ''' Here DataSource is assigned before the members.
    ''' </summary>
    Public Shared Sub BindRepositoryCheckedComboBox(ByVal riEditX As RepositoryItemCheckedComboBoxEdit, ByVal SQLString As String, ByVal Val As String, ByVal Disp As String, ByVal Connstr As String)

        Try

            Dim idreader As SqlDataReader
            Dim dtab As New DataTable()

            idreader = ExecuteQueryReader(Connstr, SQLString, True)

            If idreader.HasRows Then
                dtab.Load(idreader)
                With riEditX
                    .DataSource = dtab
                    .ValueMember = Val
                    .DisplayMember = Disp
                End With
            Else
                idreader.Close()
                riEditX.DataSource = Nothing
                riEditX.ValueMember = Val
                riEditX.DisplayMember = Disp
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString(), 10000)
        End Try

    End Sub

End Class
