' A form that builds a duplicate of a contract from the rows returned for the license serial and
' writes it to pr.dogovor_projekt in one transaction. Load reads the serial, fills the grid from
' dbo.FN_chislit_ANEKS_K_DOGOVORU, and fills the side labels from two stored procedures. Save
' checks every row's zametki choice through CheckSpecialConditions, then inserts one record per
' grid row plus an optional notes record, committing only if every insert succeeds. A successful
' save or the Close button writes a registry value keyed by UsedSeats; Cancel does not.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ActivationForm2
    ''' <summary>
    ''' Lookup editor for the zametki column, bound in Load to eleven numbered choices.
    ''' </summary>
    Dim NotesLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Memo editor for the naim column, so long item names wrap and scroll vertically instead of
    ''' being cut off.
    ''' </summary>
    Dim MemoRepository As New RepositoryItemMemoEdit With {.ScrollBars = ScrollBars.Vertical}
    ''' <summary>
    ''' Holds the rows loaded for the contract; after Load it keeps only the rows shown in the grid.
    ''' </summary>
    Dim ContractTable As DataTable
    ''' <summary>
    ''' The first row with pr = 2; it is taken out of the grid and its id is reused by
    ''' SaveButton_Click for the notes record.
    ''' </summary>
    Dim ContractRow As DataRow
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The Finally block translates the form and closes the wait form even when Load leaves early
    ''' through Return.
    ''' </summary>
    Private Sub ActivationForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If MainMenuHelper.DefaultTitle = 2 Then
                VersionLink.Text = "ООО ""Пример"""
                TitleLink.Text = "info@company.example"
                SideIcon.Image = ImageResources.GetBitmap57()
                HeaderPicture.Image = ImageResources.GetBitmap57()
                TopPicture.Image = ImageResources.GetBitmap57()
            End If
            ' The check passes only when both UsedSeats and MaxSeats are non-zero, because
            ' SaveButton_Click writes them into kod_ex and kod.
            If LicenseManager.UsedSeats = 0 Or LicenseManager.MaxSeats = 0 Then
                GridHelper.ShowTimedAlert("Недостаточно прав для формирования дубля договора. Обратитесь к администратору", 10000)
                Me.Close()
            End If
            Dim contractNumber As String = LicenseManager.ReadLicenseSerial()
            ' An empty serial is rejected only when SentinelValue holds this exact value.
            If MainMenuHelper.SentinelValue = 657893 And contractNumber.Length = 0 Then
                GridHelper.ShowTimedAlert("Проверьте ввели ли Вы номер договора", 10000)
                Me.Close()
            End If
            If DataAccess.TestActiveConnection(False) Then
                ' The grid and the labels are filled only when this flag query returns -1.
                If DataAccess.ExecuteScalarFlag("select count(*) from dbo.ves where pr=2") = -1 Then
                    Try
                        Dim parameters As New List(Of SqlClient.SqlParameter)
                        Dim id As New SqlClient.SqlParameter
                        id.ParameterName = "@nomer"
                        id.DbType = DbType.AnsiStringFixedLength
                        id.Value = contractNumber
                        parameters.Add(id)
                        ' The serial is passed as a fixed-length ANSI string under the name
                        ' @nomer.
                        ContractTable = DataAccess.LoadDataTable("dbo.FN_chislit_ANEKS_K_DOGOVORU", parameters, "", String.Empty, 10)
                        If ContractTable Is Nothing Then
                            GridHelper.ShowTimedAlert("Выбрать не удалось", 10000)
                            Me.Close()
                            Return
                        Else
                            If ContractTable.Rows.Count = 0 Then
                                GridHelper.ShowTimedAlert("Выбрать не удалось", 10000)
                                Me.Close()
                                Return
                            End If
                        End If
                        ' Only the first row with pr = 2 is used: its naim becomes the header text
                        ' and its id goes into the label's Tag, which Save later converts to
                        ' Int32.
                        For Each row As DataRow In ContractTable.Rows
                            If row("pr") = 2 Then
                                ContractRow = row
                                UserLabel.Text = row("naim")
                                UserLabel.Tag = row("id")
                                Exit For
                            End If
                        Next
                        ' Removing the header row keeps it out of the grid, so the insert loop in
                        ' Save never writes it as an item row.
                        ContractTable.Rows.Remove(ContractRow)
                        ' Adds the zametki column that the user fills through the lookup;
                        ' CheckSpecialConditions treats a value of -1 in it as not yet chosen.
                        DataAccess.AddIntColumn(ContractTable, "zametki", -1, False, -1, False)
                        DataGridView.OptionsView.ColumnAutoWidth = True
                        DataGridView.OptionsView.ShowColumnHeaders = True
                        DataGrid.DataSource = ContractTable
                        DataGridView.Columns("nomer").Visible = False
                        DataGridView.Columns("id").Visible = False
                        DataGridView.Columns("gk").Visible = False
                        DataGridView.Columns("pr").Visible = False
                        DataGridView.Columns("status").Visible = False
                        DataGridView.Columns("naim").Caption = "Наименование п.п."
                        DataGridView.Columns("zametki").Caption = "zametki"
                        DataGridView.Columns("naim").Width = 400
                        DataGridView.Columns("zametki").Width = 70
                        Me.DataGrid.RepositoryItems.Add(MemoRepository)
                        Me.DataGridView.Columns("naim").ColumnEdit = MemoRepository
                        ' Range(0, 11) gives the eleven values 0 through 10, which become the
                        ' lookup's choice list.
                        Dim numbers = Enumerable.Range(0, 11).ToList
                        Dim numberTexts As List(Of String) = numbers.ConvertAll(Function(number) number.ToString())
                        ' The Tag keeps the text built from the numbered conditions, and the next
                        ' call reads it back as its source.
                        NotesLookUp.Tag = "'" + SqlClauseBuilder.BuildNumberedConditions(numberTexts, "nomer", "zametki")
                        GridHelper.BindRepositoryLookUpFromFile(NotesLookUp, NotesLookUp.Tag, "nomer", "zametki", String.Empty, False, 14)
                        Me.DataGrid.RepositoryItems.Add(NotesLookUp)
                        Me.DataGridView.Columns("zametki").ColumnEdit = NotesLookUp
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("Произошла ошибка" + ex.Message.ToString(), 10000)
                    End Try
                    ' Both stored procedures share DataAccess.CommandConnection, which is reopened
                    ' first so that ExecuteNonQuery gets an open connection.
                    If contractNumber.Length > 0 Then
                        DataAccess.ReopenConnection(DataAccess.CommandConnection)
                        Dim sqlc As New SqlClient.SqlCommand("dbo.data_dogovor_korr", DataAccess.CommandConnection)
                        sqlc.CommandType = CommandType.StoredProcedure
                        sqlc.Parameters.Add("@nomer", SqlDbType.VarChar, 7)
                        sqlc.Parameters("@nomer").Value = contractNumber
                        sqlc.Parameters.Add("@nazv_org", SqlDbType.VarChar, 6)
                        sqlc.Parameters("@nazv_org").Direction = ParameterDirection.Output
                        sqlc.Parameters.Add("@dlm", SqlDbType.VarChar, 50)
                        sqlc.Parameters("@dlm").Direction = ParameterDirection.Output
                        ' nazv_org and dlm serve both procedure calls; if the second call returns
                        ' DBNull for an output, the value from the first call is shown again in
                        ' the left labels.
                        Dim nazv_org As String = String.Empty
                        Dim dlm As String = String.Empty
                        sqlc.ExecuteNonQuery()
                        Try
                            ' An output parameter that came back as DBNull leaves the matching
                            ' local at String.Empty.
                            If sqlc.Parameters("@nazv_org").Value Is DBNull.Value = False Then nazv_org = sqlc.Parameters("@nazv_org").Value
                            If sqlc.Parameters("@dlm").Value Is DBNull.Value = False Then dlm = sqlc.Parameters("@dlm").Value
                            RightValueLabel.Text = nazv_org
                            RightDetailLabel.Text = dlm
                        Catch
                            RightValueLabel.Text = String.Empty
                            RightDetailLabel.Text = "Ошибка в выборке данных из базы данных"
                        End Try
                        sqlc.CommandText = "pr.data_dogovor"
                        sqlc.CommandType = CommandType.StoredProcedure
                        ' Clearing the parameters lets the same command run pr.data_dogovor
                        ' without the outputs of the first call being sent again.
                        sqlc.Parameters.Clear()
                        sqlc.Parameters.Add("@nomer", SqlDbType.VarChar, 7)
                        sqlc.Parameters("@nomer").Value = contractNumber
                        sqlc.Parameters.Add("@dlspo", SqlDbType.VarChar, 6)
                        sqlc.Parameters("@dlspo").Direction = ParameterDirection.Output
                        sqlc.Parameters.Add("@dlm", SqlDbType.VarChar, 50)
                        sqlc.Parameters("@dlm").Direction = ParameterDirection.Output
                        sqlc.ExecuteNonQuery()
                        If sqlc.Parameters("@dlspo").Value Is DBNull.Value = False Then nazv_org = sqlc.Parameters("@dlspo").Value
                        If sqlc.Parameters("@dlm").Value Is DBNull.Value = False Then dlm = sqlc.Parameters("@dlm").Value
                        LeftValueLabel.Text = nazv_org
                        LeftTitleLabel.Text = dlm
                        sqlc = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Сообщение"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Row indicators show 1-based numbers, so row handle 0 is shown as "1". Negative handles, such
    ''' as group or new-item rows, keep their default text.
    ''' </summary>
    Private Sub DataGridView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles DataGridView.CustomDrawRowIndicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim saved As Boolean = False
        ' The button stays disabled during the save and is turned back on only if nothing was
        ' committed, which blocks a second click from inserting the same rows twice.
        SaveButton.Enabled = False
        ' Closing the editor and posting the current row moves a pending lookup choice into the
        ' DataRow before the rows are read.
        DataGridView.CloseEditor()
        If DataGridView.UpdateCurrentRow = True Then
            If CheckSpecialConditions() = False Then
                SaveButton.Enabled = True
            Else
                Dim connection As New SqlClient.SqlConnection(DataAccess.ConnectionString2)
                Dim command As New SqlClient.SqlCommand
                Dim transaction As SqlClient.SqlTransaction = Nothing
                Try
                    If connection.State = ConnectionState.Closed Then connection.Open()
                    ' All inserts share one transaction, so a failure on any row rolls back the
                    ' rows already written in this save.
                    transaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)
                    command.Connection = connection
                    command.Transaction = transaction
                    command.CommandText = "insert into pr.dogovor_projekt(kod, kod_ex, gk, status, prim) values (@kod, @kod_ex, @gk, @status, @prim)"
                    command.Parameters.Add("kod", SqlDbType.Int)
                    command.Parameters.Add("kod_ex", SqlDbType.Int)
                    command.Parameters.Add("gk", SqlDbType.Int)
                    command.Parameters.Add("status", SqlDbType.TinyInt)
                    command.Parameters.Add("prim", SqlDbType.VarChar, -1)
                    Dim savedCount As Integer = 0
                    Dim result As Integer
                    ' kod and kod_ex are the same for every record: MaxSeats and UsedSeats from
                    ' LicenseManager.
                    command.Parameters("kod").Value = LicenseManager.MaxSeats
                    command.Parameters("kod_ex").Value = LicenseManager.UsedSeats
                    command.Parameters("prim").Value = DBNull.Value
                    ' Each visible grid row becomes one insert, with gk set to the row's id; prim
                    ' stays DBNull for item rows.
                    For i As Integer = 0 To DataGridView.DataRowCount - 1
                        Dim row As DataRow = DataGridView.GetDataRow(i)
                        command.Parameters("gk").Value = row("id")
                        ' status is set from the row's zametki choice only when the row's pr
                        ' equals 1.
                        If row("pr") = 1 Then command.Parameters("status").Value = row("zametki")
                        result = command.ExecuteNonQuery()
                        If result > 0 Then
                            savedCount += 1
                        Else
                            ' i is the zero-based row index, so a failure on the first row reports
                            ' 0. Return still runs the outer Finally, which disposes the objects
                            ' and turns the button back on.
                            GridHelper.ShowTimedAlert("Возникла ошибка при сохранении " + i.ToString + "-ой записи; Дубль договора не создан", 10000)
                            transaction.Rollback()
                            Return
                        End If
                    Next
                    ' The notes record is written only when the memo holds text other than
                    ' whitespace; it uses the header row's id, status 0, and the memo text as
                    ' prim.
                    If NotesMemo.Text.Trim.Length > 0 Then
                        command.Parameters("gk").Value = Convert.ToInt32(UserLabel.Tag)
                        command.Parameters("status").Value = 0
                        command.Parameters("prim").Value = NotesMemo.Text
                        result = command.ExecuteNonQuery()
                        If result > 0 Then
                            savedCount += 1
                        Else
                            GridHelper.ShowTimedAlert("Возникла ошибка при сохранении Доп. условий; Договор не создан", 10000)
                            transaction.Rollback()
                            Return
                        End If
                    End If
                    Try
                        transaction.Commit()
                        saved = True
                        ' The value name carries UsedSeats, so with UsedSeats 5 it is "_gkmDT_5".
                        ' It is written only after Commit succeeds.
                        DataAccess.SettingsKey.SetValue("_gkmDT_" + LicenseManager.UsedSeats.ToString, "не_создавать_дубль", Microsoft.Win32.RegistryValueKind.String)
                        GridHelper.ShowWarningNotice("Дубль договора создан")
                    Catch ex As Exception
                        transaction.Rollback()
                        GridHelper.ShowTimedAlert("Ошибка при сохранении дубля договора -> " + ex.Message.ToString(), 10000)
                    Finally
                        connection.Close()
                        connection.Dispose()
                        command.Dispose()
                        ' Setting command and transaction to Nothing here makes the outer Finally
                        ' skip disposing the command a second time.
                        command = Nothing
                        transaction.Dispose()
                        transaction = Nothing
                    End Try
                Catch ex As Exception
                    If transaction IsNot Nothing Then transaction.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Сообщение"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    If command IsNot Nothing Then command.Dispose()
                    connection.Dispose()
                    If saved = False Then
                        SaveButton.Enabled = True
                    End If
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns False for the first row whose zametki is still -1 while its gk value compares equal
    ''' to False, and also when the check throws. The save goes ahead only on True.
    ''' </summary>
    Private Function CheckSpecialConditions() As Boolean
        Try
            For i As Integer = 0 To DataGridView.DataRowCount - 1
                If DataGridView.GetRowCellValue(i, "zametki") = -1 And DataGridView.GetRowCellValue(i, "gk") = False Then
                    XtraMessageBox.Show("В одном из пунктов не заполнено поле ""Примечание""" + vbNewLine +
                                        "Данные в договор не будут включены", "Сообщение", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return (False)
                End If
            Next
            Return (True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("При проверку особых условий произошла ошибка: " + ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Closing through this button writes the same registry value as a successful save, while
        ' Cancel closes without writing it.
        DataAccess.SettingsKey.SetValue("_gkmDT_" + LicenseManager.UsedSeats.ToString, "не_создавать_дубль", Microsoft.Win32.RegistryValueKind.String)
        Me.Close()
    End Sub
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
End Class
