' Takes a code typed by the user or passed to the constructor and checks it as a tax number. It
' fetches a record for that code through a SOAP client that is configured from registry settings,
' then fills the form's fields and a grid from the returned DataSet. Saving copies the fetched
' values into one of three other forms, chosen by the constructor's function type. Along the way
' it resolves or inserts the key row, and optionally a lookup row, in the database. The function
' type is shared by the Save, Image and Collect handlers, and LoadButton enables Save only after a
' fetch that returned record data.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public NotInheritable Class CodeEntryForm2
    ''' <summary>
    ''' Scratch text for the most recent statement built by the Save, Image or Collect handlers;
    ''' nothing reads it back later.
    ''' </summary>
    Dim _sql As String
    ''' <summary>
    ''' Picks the target form: 1 is the entry editor form, 2 is the data entry form and 3 is the
    ''' configuration edit form. With 0, Save only closes the form and the image button is hidden.
    ''' </summary>
    Private _funcType As Byte
#Region "Events"
    ''' <summary>
    ''' One memo editor with a vertical scrollbar. AdjustBandView attaches it to the long-text grid
    ''' column so multi-line values can be scrolled inside a cell.
    ''' </summary>
    Private mrepositoryItemMemoEdit As RepositoryItemMemoEdit = New RepositoryItemMemoEdit() With {.ScrollBars = System.Windows.Forms.ScrollBars.Vertical}
    ''' <summary>
    ''' The function type is stored before anything else. A non-empty fn pre-fills CodeEdit and runs
    ''' the validation handler directly, with no sender, so the status icon matches the code before
    ''' the form is shown. Load then sees the filled CodeEdit and fetches automatically.
    ''' </summary>
    Sub New(ft As Byte, Optional fn As String = "")
        MyBase.New()
        InitializeComponent()
        _funcType = ft
        If fn.Length > 0 Then
            CodeEdit.Text = fn
            CodeEdit_Validated(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Saves the remember choice as a DWord and stores the window bounds. Any exception is
    ''' swallowed so a settings or registry failure never blocks closing.
    ''' </summary>
    Private Sub CodeEntryForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142862321), RememberCheck.Checked, RegistryValueKind.DWord)
            FormLauncher.SaveFormBounds(Me)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Resets every input to its empty state before a fetch. ExtraEdit gets a fixed default text
    ''' instead of empty. Both pictures get the same bitmap that CheckTaxNumber uses for an invalid
    ''' code. The dates go to DBNull so the date editors show blank. Unbinding the grid drops the
    ''' previous result rows.
    ''' </summary>
    Private Sub clearscreen()
        Try
            PrimaryEdit.Text = String.Empty
            TitleEdit.Text = String.Empty
            KeyEdit.Text = String.Empty
            AddressEdit.Text = String.Empty
            SecondaryEdit.Text = String.Empty
            PrimaryEdit.Text = String.Empty
            CodeEdit.Text = String.Empty
            ItemEdit.Text = String.Empty
            ExtraEdit.Text = CallerVerifier.GetString2(-1144104199)
            NoteEdit.Text = String.Empty
            StartDateEdit.EditValue = DBNull.Value
            EndDateEdit.EditValue = DBNull.Value
            ValueEdit.Text = String.Empty
            QuantityEdit.Text = String.Empty
            LookupEdit.Text = String.Empty
            PriceEdit.Text = String.Empty
            StatusPicture.Image = ImageResources.BitmapResource004()
            ThumbnailPicture.Image = ImageResources.BitmapResource004()

            ItemGrid.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PrepareScreen()
        Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the saved window bounds, passing 665 and 675 to the restore helper. If the
    ''' constructor pre-filled a code, it closes any splash screen the caller may have opened and
    ''' runs the fetch at once.
    ''' </summary>
    Private Sub CodeEntryForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 665, 675)
            PrepareScreen()
            If _funcType = 0 Then
                ImageButton.Visible = False
            End If
            ' The value was written as a DWord, so it comes back as an integer that CBool turns
            ' into the check state. A missing value falls back to True.
            RememberCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142862321), True))
            If CodeEdit.Text.Length > 0 Then
                SplashScreenManager.CloseForm(False)
                LoadButton_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally so the form is translated and CodeEdit gets focus even when
            ' restoring bounds or the automatic fetch failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            CodeEdit.Select()
        End Try
    End Sub
    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
        clearscreen()
    End Sub
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
    Private Sub CodeEdit_Validated(sender As Object, e As EventArgs) Handles CodeEdit.Validated
        CheckTaxNumber()
    End Sub
    ''' <summary>
    ''' Shows the valid bitmap with no tooltip, or the other bitmap with a translated tooltip.
    ''' Exceptions are ignored so validation never interrupts focus changes.
    ''' </summary>
    Private Sub CheckTaxNumber()
        Try
            If AppHelper.IsValidTaxNumber(CodeEdit.Text) Then
                StatusPicture.Image = ImageResources.GetBitmap1133()
                StatusPicture.ToolTip = String.Empty
            Else
                StatusPicture.Image = ImageResources.BitmapResource004()
                StatusPicture.ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144334037))
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Requires KeyEdit, which only a successful fetch fills. For types 1 to 3 it writes the name
    ''' into the target form, makes sure the key exists in the database and sets the target's key
    ''' lookup. It can resolve or insert the lookup row, and it appends a grid row, or fills fields
    ''' for type 3. Any exception shows a ten-second alert and leaves the form open.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim view As GridView
        Dim fh As Integer = 0
        Try
            If KeyEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142862315)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The repository starts as a fresh instance and is replaced for types 1 and 2. For
            ' type 3 it is never used, because that type updates desc instead.
            Dim bk As DevExpress.XtraEditors.LookUpEdit = Nothing
            Dim repository As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
            Dim _result As Integer
            Dim desc As DevExpress.XtraEditors.LookUpEdit
            view = Nothing
            desc = Nothing

            Select Case _funcType
                Case 1
                    ' PrimaryEdit is used only when it is non-blank after trimming and Remember is
                    ' checked. Otherwise SecondaryEdit is used. For example, PrimaryEdit holding
                    ' only spaces falls through to SecondaryEdit even with the box checked. Either
                    ' text is cut to 100 characters.
                    If PrimaryEdit.Text.Trim.Length > 0 And RememberCheck.Checked Then
                        ServiceRegistry.GetEntryEditorForm2().NameTextEdit.Text = AppHelper.TruncateWithWarning(PrimaryEdit.Text, 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    Else
                        ServiceRegistry.GetEntryEditorForm2().NameTextEdit.Text = AppHelper.TruncateWithWarning(SecondaryEdit.Text, 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    End If
                    bk = ServiceRegistry.GetEntryEditorForm2().txStoreCode
                    repository = ServiceRegistry.GetEntryEditorForm2().CategoryLookUp
                    view = ServiceRegistry.GetEntryEditorForm2().MainGridView
                    ' Clears the entry editor's check box only when ItemEdit holds exactly this
                    ' text.
                    If ItemEdit.Text = CallerVerifier.GetString2(-1144265486) Then
                        ServiceRegistry.GetEntryEditorForm2().cbMust.Checked = False
                    End If
                Case 2
                    If PrimaryEdit.Text.Trim.Length > 0 And RememberCheck.Checked Then
                        ServiceRegistry.GetDataEntryForm2()._codeTextEdit.Text = AppHelper.TruncateWithWarning(PrimaryEdit.Text, 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    Else
                        ServiceRegistry.GetDataEntryForm2()._codeTextEdit.Text = AppHelper.TruncateWithWarning(SecondaryEdit.Text, 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    End If
                    bk = ServiceRegistry.GetDataEntryForm2().txStoreCode2
                    repository = ServiceRegistry.GetDataEntryForm2().rilookupStoreName
                    view = ServiceRegistry.GetDataEntryForm2()._mainGridView
                Case 3
                    If PrimaryEdit.Text.Trim.Length > 0 And RememberCheck.Checked Then
                        ServiceRegistry.GetConfigurationEditForm().tePrefix.Text = AppHelper.TruncateWithWarning(PrimaryEdit.Text, 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    Else
                        ServiceRegistry.GetConfigurationEditForm().tePrefix.Text = AppHelper.TruncateWithWarning(SecondaryEdit.Text, 100, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    End If
                    bk = ServiceRegistry.GetConfigurationEditForm().teStoreCode
                    desc = ServiceRegistry.GetConfigurationEditForm().leOwner
            End Select
            ' Looks up the id for KeyEdit. If none is found, it inserts the key together with the
            ' address cut to 50 characters, reads the new id and refreshes the lookup's list. The
            ' refresh must come before EditValue is set, otherwise the lookup has no item to show
            ' for the new id.
            If _funcType > 0 Then
                _result = DataAccess2.ExecuteScalarInt(String.Concat(CallerVerifier.GetString2(-1142861904), AppHelper.EscapeQuotes(KeyEdit.Text), CallerVerifier.GetString2(-1144101247)))
                If _result > 0 Then
                    bk.EditValue = _result
                Else
                    _sql = String.Concat(CallerVerifier.GetString2(-1142861983), AppHelper.EscapeQuotes(KeyEdit.Text), CallerVerifier.GetString2(-1144252568), AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(AddressEdit.Text, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)), CallerVerifier.GetString2(-1144101318))
                    DataAccess2.ExecuteNonQueryWithProgress(_sql, String.Empty, 0, 30)
                    _result = DataAccess2.ExecuteScalarInt(String.Concat(CallerVerifier.GetString2(-1142861904), AppHelper.EscapeQuotes(KeyEdit.Text), CallerVerifier.GetString2(-1144101247)))
                    GridHelper.RefreshLookUpValue(bk)
                    bk.EditValue = _result
                End If
                ' Resolves the lookup text to an id in fh. A found id is applied at once only for
                ' type 3. For types 1 and 2, fh is written into the new grid row further down. An
                ' empty LookupEdit leaves fh at 0.
                If LookupEdit.Text.Length > 0 Then
                    fh = DataAccess2.ExecuteScalarInt(String.Concat(CallerVerifier.GetString2(-1142861995), AppHelper.EscapeQuotes(LookupEdit.Text), CallerVerifier.GetString2(-1144101247)))
                    If fh > 0 Then
                        If _funcType = 3 Then
                            desc.EditValue = fh
                        End If
                    Else
                        ' When no id exists, a parent row and then a child row are looked up or
                        ' inserted in one transaction. The SQL Server or OLE DB provider is chosen
                        ' by DataAccess.IsDirty. Both branches do the same steps with different
                        ' connection strings. Any failure rolls both inserts back and leaves Save
                        ' without closing the form.
                        If DataAccess.IsDirty Then
                            Dim conn1 As SqlConnection = New SqlConnection(DataAccess.ConnectionString)
                            Dim comm1 As SqlCommand = New SqlCommand
                            If conn1.State = ConnectionState.Closed Then
                                conn1.Open()
                            End If
                            Dim troncz1 As SqlTransaction = conn1.BeginTransaction
                            comm1.Connection = conn1
                            comm1.Transaction = troncz1
                            Try
                                Dim aff As Integer = CInt(DataAccess.LookupOrInsertId(comm1, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), AppHelper.EscapeQuotes(LookupEdit.Text), 40))
                                ' The child row is keyed by the lookup text and carries the parent
                                ' id from the previous call as its foreign value. Both calls must
                                ' use the same command so they run inside the same transaction.
                                fh = CInt(LookupOrInsertChildId(comm1, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), AppHelper.EscapeQuotes(LookupEdit.Text), CallerVerifier.GetString2(-1144117347), CStr(aff), 40))
                                troncz1.Commit()
                            Catch ex As Exception
                                troncz1.Rollback()
                                XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Finally
                                conn1.Close()
                                conn1.Dispose()
                                comm1.Dispose()
                                comm1 = Nothing
                                troncz1.Dispose()
                                troncz1 = Nothing
                            End Try
                        Else
                            ' Same steps as the SQL Server branch, but over OLE DB with
                            ' DataAccess2's connection string, so the OLE DB overload of
                            ' LookupOrInsertChildId is used.
                            Dim connromref As New OleDbConnection(DataAccess2.ConnectionString)
                            Dim commromref As New OleDbCommand
                            If connromref.State = ConnectionState.Closed Then
                                connromref.Open()
                            End If
                            Dim tronczromref As OleDbTransaction = connromref.BeginTransaction
                            commromref.Connection = connromref
                            commromref.Transaction = tronczromref
                            Try
                                Dim aff As Integer = CInt(DataAccess.LookupOrInsertId(commromref, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), AppHelper.EscapeQuotes(LookupEdit.Text), 40))
                                fh = CInt(LookupOrInsertChildId(commromref, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), AppHelper.EscapeQuotes(LookupEdit.Text), CallerVerifier.GetString2(-1144117347), CStr(aff), 40))
                                tronczromref.Commit()
                            Catch ex As Exception
                                tronczromref.Rollback()
                                XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Finally
                                connromref.Close()
                                connromref.Dispose()
                                commromref.Dispose()
                                commromref = Nothing
                                tronczromref.Dispose()
                                tronczromref = Nothing
                            End Try
                        End If
                        ' After an insert, type 3 refreshes its owner lookup before selecting the
                        ' new id. Types 1 and 2 reinitialise the grid column's repository so the
                        ' new id can be shown in the row added below.
                        If _funcType = 3 Then
                            GridHelper.RefreshLookUpValue(desc)
                            desc.EditValue = fh
                        Else
                            GridHelper.InitLookUpRepository(repository)
                        End If
                    End If
                End If
                ' Counts the data rows before adding one, then numbers the new row from that
                ' count. For example, with 4 existing rows the first column gets the fixed prefix
                ' followed by 5. CloseEditor and UpdateCurrentRow commit any pending edit first.
                ' AddNewRow then focuses the new row, so FocusedRowHandle addresses it for every
                ' SetRowCellValue.
                If _funcType <> 3 Then
                    Dim row_handle As Integer = view.DataRowCount
                    ' Converting the count to text and back gives the same integer.
                    Dim code As Integer = CInt(row_handle.ToString)
                    view.CloseEditor()
                    view.UpdateCurrentRow()
                    view.AddNewRow()
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1142981220) & (code + 1).ToString)
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144117404)), AppHelper.TruncateWithWarning(ValueEdit.Text, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty))
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144118496)), QuantityEdit.Text)
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144117398)), PriceEdit.Text)
                    view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144181384)), fh)
                    view.UpdateCurrentRow()

                Else
                    ' Type 3 has no grid, so the values go into text fields instead. The contact
                    ' gets a translated default only when it is empty, and a value already typed
                    ' there is kept.
                    If ServiceRegistry.GetConfigurationEditForm().DeliveryContact.Text.Length = 0 Then ServiceRegistry.GetConfigurationEditForm().DeliveryContact.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142981220))
                    ServiceRegistry.GetConfigurationEditForm().DeliveryContactCode.Text = AppHelper.TruncateWithWarning(ValueEdit.Text, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    ServiceRegistry.GetConfigurationEditForm().CompanyCode1.Text = QuantityEdit.Text
                    ServiceRegistry.GetConfigurationEditForm().DeliveryAddress.Text = PriceEdit.Text
                End If
            End If
            ' Reached after every successful path, including type 0, which skips all database
            ' work.
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the id of the row in tb whose tc column equals das, inserting the row first if
    ''' needed. An empty das returns a fixed value at once without querying. A missing row makes
    ''' ExecuteScalar return Nothing, which CInt turns into 0, so the insert path runs. If the
    ''' foreign value fif equals that same fixed value, no insert is made. The insert truncates das
    ''' to fc characters and sets tbc to fif. The statement is kept in DataAccess.ControlTypeName,
    ''' and a fixed query then reads back the new id. The command must already carry its connection
    ''' and transaction, and errors are rethrown so the caller can roll back.
    ''' </summary>
    Private Function LookupOrInsertChildId(ByVal c As SqlCommand, tb As String, tc As String, das As String, tbc As String, fif As String, fc As Short) As String
        Dim bcasa As String
        Try
            If das.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            c.CommandText = String.Concat(CallerVerifier.GetString2(-1144461151), tb, CallerVerifier.GetString2(-1144461174), tc, CallerVerifier.GetString2(-1144461159), AppHelper.EscapeQuotes(das), CallerVerifier.GetString2(-1144461161))
            Dim g As Integer = CInt(c.ExecuteScalar)
            If g > 0 Then
                Return CStr(g)
            End If
            If fif = CallerVerifier.GetString2(-1144224437) Then Return CallerVerifier.GetString2(-1144224437)
            DataAccess.ControlTypeName = String.Concat(CallerVerifier.GetString2(-1144506856), tb, CallerVerifier.GetString2(-1144066716), tc, CallerVerifier.GetString2(-1144066343), tbc, CallerVerifier.GetString2(-1144461203), AppHelper.TruncateWithWarning(das, fc, Nothing, String.Empty, Nothing, String.Empty, String.Empty), CallerVerifier.GetString2(-1144016215), fif, CallerVerifier.GetString2(-1144100262))
            c.CommandText = DataAccess.ControlTypeName
            c.ExecuteScalar()

            c.CommandText = CallerVerifier.GetString2(-1144354481)
            g = CInt(c.ExecuteScalar)
            bcasa = CStr(g)
        Catch
            Throw
        End Try
        Return bcasa
    End Function
    ''' <summary>
    ''' OLE DB overload with the same steps as the SqlCommand version. Only the statement run to
    ''' read back the new id differs.
    ''' </summary>
    Private Function LookupOrInsertChildId(ByVal c As OleDbCommand, tb As String, tc As String, das As String, tbc As String, fif As String, fc As Short) As String
        Dim bcasa As String
        Try
            If das.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            c.CommandText = String.Concat(CallerVerifier.GetString2(-1144461151), tb, CallerVerifier.GetString2(-1144461174), tc, CallerVerifier.GetString2(-1144461159), AppHelper.EscapeQuotes(das), CallerVerifier.GetString2(-1144461161))
            Dim g As Integer = CInt(c.ExecuteScalar)
            If g > 0 Then
                Return CStr(g)
            End If
            If fif = CallerVerifier.GetString2(-1144224437) Then Return CallerVerifier.GetString2(-1144224437)
            DataAccess.ControlTypeName = String.Concat(CallerVerifier.GetString2(-1144506856), tb, CallerVerifier.GetString2(-1144066716), tc, CallerVerifier.GetString2(-1144066343), tbc, CallerVerifier.GetString2(-1144461203), AppHelper.TruncateWithWarning(das, fc, Nothing, String.Empty, Nothing, String.Empty, String.Empty), CallerVerifier.GetString2(-1144016215), fif, CallerVerifier.GetString2(-1144100262))
            c.CommandText = DataAccess.ControlTypeName
            c.ExecuteScalar()

            c.CommandText = CallerVerifier.GetString2(-1144349263)
            g = CInt(c.ExecuteScalar)
            bcasa = CStr(g)
        Catch
            Throw
        End Try
        Return bcasa
    End Function
    ''' <summary>
    ''' Opens the shared editor form on CodeEdit's current text.
    ''' </summary>
    Private Sub CodeEdit_DoubleClick(sender As Object, e As EventArgs) Handles CodeEdit.DoubleClick
        AppHelper.OpenEditorForm(CodeEdit, CodeEdit.Text, False, Nothing, False, False, 0, False, Nothing)
    End Sub
    ''' <summary>
    ''' Disables Save until the fetch succeeds. The code is kept across clearscreen so the fields
    ''' are wiped while the input stays. A fetch needs three registry settings, plus an optional
    ''' endpoint and request template. A Nothing result shows an information message. If the first
    ''' status row has a non-empty value in its first field, each status row's two fields are shown
    ''' and nothing is filled. Otherwise the fields come from the record table and the grid from a
    ''' second table. Errors, such as an empty status table, end in a ten-second alert.
    ''' </summary>
    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        Try
            SaveButton.Enabled = False
            If CodeEdit.Text.Length = 0 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142862055)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim nCode As String

            nCode = CodeEdit.Text
            clearscreen()
            CodeEdit.Text = nCode
            ' If any of the three required settings is empty, the settings form is shown instead
            ' of fetching. An owned settings form that is already open is activated rather than
            ' opened again. The user is then warned and the fetch stops.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481901), String.Empty) = String.Empty Or DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481906), String.Empty) = String.Empty Or DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481833), String.Empty) = String.Empty Then
                Try
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143481793)) Then
                        Me.AddOwnedForm(AppHost.AppHost.GetSettingsForm())
                        AppHost.AppHost.GetSettingsForm().Show()
                    End If
                Catch
                Finally
                    SplashScreenManager.CloseForm(False)
                End Try
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142861610)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The three required settings are passed to the SOAP client. The endpoint and request
            ' template overrides are applied only when their settings are non-empty.
            Dim ic As New SoapDataClient(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481901), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481906), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481833), String.Empty)))
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481775), String.Empty).ToString().Length > 0 Then
                ic.Endpoint(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481775), String.Empty)))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481733), String.Empty).ToString().Length > 0 Then
                ic.RequestTemplate(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481733), String.Empty)))
            End If
            Dim d As DataSet = ic.Fetch(nCode)
            If d Is Nothing Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142426983)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf d.Tables(CallerVerifier.GetString2(-1143475432)).Rows(0)(CallerVerifier.GetString2(-1143474964)).ToString.Length > 0 Then
                For Each dr As DataRow In d.Tables(CallerVerifier.GetString2(-1143475432)).Rows
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(dr(CallerVerifier.GetString2(-1143474964)) & CallerVerifier.GetString2(-1144118488) & dr(CallerVerifier.GetString2(-1142427064)))
                Next
            Else
                Dim row As DataRow
                ' Every row overwrites the same fields, so with several record rows the last one
                ' wins.
                For Each row In d.Tables(CallerVerifier.GetString2(-1143474948)).Rows
                    TitleEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861335))).Trim
                    ' The thumbnail shows the valid bitmap only when the title starts with a fixed
                    ' prefix.
                    If TitleEdit.Text.StartsWith(CallerVerifier.GetString2(-1142861323)) Then
                        ThumbnailPicture.Image = ImageResources.GetBitmap1133()
                    Else
                        ThumbnailPicture.Image = ImageResources.BitmapResource004()
                    End If

                    KeyEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861352))).Trim
                    AddressEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861354))).Trim
                    SecondaryEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142427041))).Trim
                    PrimaryEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861401))).Trim
                    ItemEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861387))).Trim
                    ' Maps the raw item value to one of two translated captions: one exact value
                    ' gives the first caption and anything else gives the second.
                    If ItemEdit.Text = CallerVerifier.GetString2(-1142861414) Then
                        ItemEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144265486))
                    Else
                        ItemEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142861417))
                    End If
                    ExtraEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861490))).Trim
                    NoteEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861481))).Trim
                    ValueEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861509))).Trim
                    QuantityEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861553))).Trim
                    LookupEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861551))).Trim
                    PriceEdit.Text = AppHelper.ToStringOrEmpty(row(CallerVerifier.GetString2(-1142861059))).Trim
                    ' The start date is required, because CDate of DBNull throws and ends in the
                    ' alert. The end date is optional and stays DBNull from clearscreen when the
                    ' row has none.
                    StartDateEdit.DateTime = CDate(row(CallerVerifier.GetString2(-1142861119)))
                    If row(CallerVerifier.GetString2(-1142861104)) IsNot DBNull.Value Then
                        EndDateEdit.DateTime = CDate(row(CallerVerifier.GetString2(-1142861104)))
                    End If

                Next
                ' Copies four columns, one integer and three strings, into a table the grid can
                ' bind to. The third column is hidden later and serves as the selection flag read
                ' by CollectButton.
                Dim cStoreOwnerList As New DataTable(CallerVerifier.GetString2(-1144099859))
                DataAccess.AddIntColumn(cStoreOwnerList, CallerVerifier.GetString2(-1142861151), -1, False, 0, False)
                DataAccess.AddStringColumn(cStoreOwnerList, CallerVerifier.GetString2(-1142861129), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(cStoreOwnerList, CallerVerifier.GetString2(-1142861180), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(cStoreOwnerList, CallerVerifier.GetString2(-1142861206), False, 0, String.Empty, String.Empty, -1)
                For Each s As DataRow In d.Tables(CallerVerifier.GetString2(-1142861197)).Rows
                    Dim row_s As DataRow = cStoreOwnerList.NewRow
                    row_s(CallerVerifier.GetString2(-1142861151)) = s(CallerVerifier.GetString2(-1142861151))
                    row_s(CallerVerifier.GetString2(-1142861129)) = s(CallerVerifier.GetString2(-1142861129))
                    row_s(CallerVerifier.GetString2(-1142861180)) = s(CallerVerifier.GetString2(-1142861180))
                    row_s(CallerVerifier.GetString2(-1142861206)) = s(CallerVerifier.GetString2(-1142861206))
                    cStoreOwnerList.Rows.Add(row_s)
                Next
                ItemGrid.DataSource = cStoreOwnerList
                AdjustBandView(ItemGridView)
                SaveButton.Enabled = True
                ' With no PrimaryEdit text, Remember is unchecked, so Save will use SecondaryEdit.
                If PrimaryEdit.Text.Length = 0 Then
                    RememberCheck.Checked = False
                End If
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142897253)), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Expects the four-column table to be bound already, since every column is looked up by name.
    ''' It hides the flag column, sets captions and widths of 70, 380 and 104, and attaches the memo
    ''' editor to the long-text column. Errors show a message box.
    ''' </summary>
    Private Sub AdjustBandView(ByVal view As GridView)
        Try
            view.Columns(CallerVerifier.GetString2(-1142861180)).Visible = False
            view.Columns(CallerVerifier.GetString2(-1142861151)).Caption = CallerVerifier.GetString2(-1142861219)
            view.Columns(CallerVerifier.GetString2(-1142861151)).Width = 70

            view.Columns(CallerVerifier.GetString2(-1142861129)).Caption = CallerVerifier.GetString2(-1142861310)
            view.Columns(CallerVerifier.GetString2(-1142861129)).Width = 380

            view.Columns(CallerVerifier.GetString2(-1142861206)).Caption = CallerVerifier.GetString2(-1142860853)
            view.Columns(CallerVerifier.GetString2(-1142861206)).Width = 104
            ItemGrid.RepositoryItems.Add(mrepositoryItemMemoEdit)
            view.Columns(CallerVerifier.GetString2(-1142861129)).ColumnEdit = mrepositoryItemMemoEdit
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the key lookup of the target form by function type. If the key exists, it updates that
    ''' row's address, cut to 50 characters. Otherwise it inserts the key and address just as Save
    ''' does. Either way only the lookup's list is refreshed, and its EditValue is not changed.
    ''' </summary>
    Private Sub ImageButton_Click(sender As Object, e As EventArgs) Handles ImageButton.Click
        Try
            Dim bk As DevExpress.XtraEditors.LookUpEdit = Nothing
            If _funcType = 1 Then
                bk = ServiceRegistry.GetEntryEditorForm2().txStoreCode
            ElseIf _funcType = 2 Then
                bk = ServiceRegistry.GetDataEntryForm2().txStoreCode2
            ElseIf _funcType = 3 Then
                bk = ServiceRegistry.GetConfigurationEditForm().teStoreCode
            End If
            Dim result As Integer = 0
            Dim r As Integer = DataAccess2.ExecuteScalarInt(String.Concat(CallerVerifier.GetString2(-1142861904), AppHelper.EscapeQuotes(KeyEdit.Text), CallerVerifier.GetString2(-1144101247)))
            If r > 0 Then

                _sql = String.Concat(CallerVerifier.GetString2(-1142860892), AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(AddressEdit.Text, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)), CallerVerifier.GetString2(-1142860923), AppHelper.EscapeQuotes(KeyEdit.Text), CallerVerifier.GetString2(-1144101318))
                DataAccess2.ExecuteNonQueryWithProgress(_sql, CStr(result), 0, 30)

                If result > 0 Then GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1142860960)))
                GridHelper.RefreshLookUpValue(bk)
            Else
                _sql = String.Concat(CallerVerifier.GetString2(-1142861983), AppHelper.EscapeQuotes(KeyEdit.Text), CallerVerifier.GetString2(-1144252568), AppHelper.EscapeQuotes(AppHelper.TruncateWithWarning(AddressEdit.Text, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty)), CallerVerifier.GetString2(-1144101318))
                DataAccess2.ExecuteNonQueryWithProgress(_sql, String.Empty, 0, 30)
                r = DataAccess2.ExecuteScalarInt(String.Concat(CallerVerifier.GetString2(-1142861904), AppHelper.EscapeQuotes(KeyEdit.Text), CallerVerifier.GetString2(-1144101247)))
                GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1142860960)))
                GridHelper.RefreshLookUpValue(bk)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Shows 1-based row numbers in the indicator column. Negative handles, such as the new-item or
    ''' group rows, keep their default text.
    ''' </summary>
    Private Sub ItemGridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles ItemGridView.CustomDrawRowIndicator
        Dim view = CType(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
    End Sub

    ''' <summary>
    ''' Takes the long text of the flagged rows, those whose flag column equals 1, and resolves it
    ''' to an id in the target form's name lookup. If the name is missing, it inserts it and then
    ''' selects it, with a notice either way.
    ''' </summary>
    Private Sub CollectButton_Click(sender As Object, e As EventArgs) Handles CollectButton.Click
        Try
            Dim bk As DevExpress.XtraEditors.LookUpEdit = Nothing
            If _funcType = 1 Then
                bk = ServiceRegistry.GetEntryEditorForm2().cholFiredService
            ElseIf _funcType = 2 Then
                bk = ServiceRegistry.GetDataEntryForm2().BusinnesNameLookUpEdit
            ElseIf _funcType = 3 Then
                bk = ServiceRegistry.GetConfigurationEditForm().deliveryCompanyName
            End If
            Dim txt As String = String.Empty
            Dim count As Integer = ItemGridView.DataRowCount - 1
            ' Each flagged row overwrites txt, so the last flagged row wins. For example, with
            ' rows 0 and 2 flagged, row 2's text is used. With no flagged row, txt stays empty and
            ' the lookup runs with an empty name.
            For i As Integer = 0 To count
                If ItemGridView.GetRowCellValue(i, CallerVerifier.GetString2(-1142861180)) = 1 Then
                    txt = CStr(ItemGridView.GetRowCellValue(i, CallerVerifier.GetString2(-1142861129)))
                    ' Keeps only the text before the first occurrence of the separator, then cuts
                    ' it to 200 characters.
                    Dim endMinDex As Integer = txt.IndexOf(CallerVerifier.GetString2(-1144066343))
                    If endMinDex > -1 Then
                        txt = AppHelper.TruncateWithWarning(txt.Substring(0, endMinDex), 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    Else
                        txt = AppHelper.TruncateWithWarning(txt, 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    End If
                End If
            Next
            ' Every path reads the id back after the query. An insert is followed by a refresh so
            ' the lookup can show the new id before it is selected.
            Dim result As Integer = DataAccess2.ExecuteScalarInt(String.Concat(CallerVerifier.GetString2(-1142860971), AppHelper.EscapeQuotes(txt), CallerVerifier.GetString2(-1144101247)))
            If result > 0 Then
                bk.EditValue = result
                GridHelper.ShowWarningNotice(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142861026)), txt))
            Else
                _sql = String.Concat(CallerVerifier.GetString2(-1142860589), AppHelper.EscapeQuotes(txt), CallerVerifier.GetString2(-1144101318))
                DataAccess2.ExecuteNonQueryWithProgress(_sql, String.Empty, 0, 30)
                result = DataAccess2.ExecuteScalarInt(String.Concat(CallerVerifier.GetString2(-1142860971), AppHelper.EscapeQuotes(txt), CallerVerifier.GetString2(-1144101247)))
                GridHelper.RefreshLookUpValue(bk)
                bk.EditValue = result
                GridHelper.ShowWarningNotice(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142860667)), txt))

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the check box caption between two fixed texts to match its state. Exceptions are
    ''' ignored.
    ''' </summary>
    Private Sub RememberCheck_CheckedChanged(sender As Object, e As EventArgs) Handles RememberCheck.CheckedChanged
        Try
            If RememberCheck.Checked Then
                RememberCheck.Text = CallerVerifier.GetString2(-1143308876)
            Else
                RememberCheck.Text = CallerVerifier.GetString2(-1144105735)
            End If
        Catch

        End Try
    End Sub
#End Region

End Class
