' A data-entry window that collects one record from its editors and inserts it as a row into
' ManagerProgramKmitDocument, choosing either a SqlClient path with named parameters or an OleDb
' path with positional ones depending on DataAccess.IsDirty. The Preview and Restore buttons stamp
' the start and end date editors with the current time. When the folder option is checked, each of
' them also sends a pair of MCI command strings through winmm. Restore builds the folder path from
' values in a settings registry key. Once a save finishes, any grid form returned by
' ServiceRegistry is asked to refresh.
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Public Class RecordEntryForm

    ' The lookup query, command, caption, filter and setting texts this window uses; their text is
    ' not in the source, so each holds its name.
    Private Const FillComboBoxSettings As String = "FillComboBoxSettings"
    Private Const CompIdStr As String = "CompIdStr"
    Private Const DisplayMember As String = "DisplayMember"
    Private Const StoredProcedure As String = "StoredProcedure"
    Private Const sforNone As String = "sforNone"
    Private Const ModuleCaptionProgram As String = "ModuleCaptionProgram"
    Private Const strSolbetorEmail As String = "strSolbetorEmail"
    Private Const BeautifyTimeFormat As String = "BeautifyTimeFormat"
    Private Const OpenSavePath As String = "OpenSavePath"
    Private Const OpenSaveGr As String = "OpenSaveGr"
    Private Const OpenSavePt As String = "OpenSavePt"
    Private Const strSuccessSend As String = "strSuccessSend"

    ''' <summary>
    ''' ANSI entry point of the MCI string interface. Every caller here passes a return length of 0
    ''' and a callback handle of 0, so no reply text is read back, and every caller ignores the
    ''' integer result.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
    Dim LastID As Integer = 0
    ''' <summary>
    ''' Assigned only by RestoreButton_Click, from the folder path it builds, and then embedded in
    ''' the MCI command it sends.
    ''' </summary>
    Dim KmitPath As String
    ''' <summary>
    ''' The caller's integer is stored as LastID, so each record saved from this window is tied to
    ''' that value.
    ''' </summary>
    Public Sub New(ByVal calsalor As Integer)

        InitializeComponent()
        LastID = calsalor
    End Sub

    ''' <summary>
    ''' Fills the report date with today's short date, stamps the start editor with the current
    ''' time, then binds the owner lookup; any failure is shown as a timed alert instead of stopping
    ''' the form from opening.
    ''' </summary>
    Private Sub CalsalorDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ReportDateEdit.Text = AppHelper.GetTodayShortDate()
            StartDateEdit.DateTime = Now
            ' The composed source string is kept in the lookup's Tag and passed back out of it as
            ' the second argument to BindLookUpFromFile.
            OwnerLookUp.Tag = FillComboBoxSettings & DataAccess.FormatLabelText(CompIdStr, String.Empty, False) & String.Empty
            GridHelper.BindLookUpFromFile(OwnerLookUp, CStr(OwnerLookUp.Tag), DisplayMember, "Calsalor.", String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Always restamps the start editor with the current time; the MCI commands and the button
    ''' lockout happen only when the folder option is checked.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        StartDateEdit.DateTime = Now
        If FolderCheck.Checked = True Then
            Dim IdcStoreProc As String = StoredProcedure & sforNone
            Dim IdcField As String = String.Empty
            mciSendString(IdcStoreProc, IdcField, 0, 0)

            IdcField = "COM"
            IdcStoreProc = String.Empty
            mciSendString(IdcField, IdcStoreProc, 0, 0)
        End If
        ' Preview stays disabled until RestoreButton_Click re-enables it, so the two buttons
        ' alternate while the folder option is on.
        If FolderCheck.Checked = True Then Me.PreviewButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Validates the report date, inserts one row inside a transaction on the chosen provider, then
    ''' refreshes the grid form; errors outside the inner Try, such as a failed Open, fall to the
    ''' outer timed alert.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' A report date that IsDate rejects stops the save before any connection is opened.
            If Not IsDate(ReportDateEdit.EditValue) Then
                XtraMessageBox.Show("Saving error", ModuleCaptionProgram, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If

            Dim KmitId As Integer = 0

            ' The SqlClient and OleDb branches fill the same columns from the same editors, but
            ' they differ in how End1Dt and an unchecked folder are stored.
            If DataAccess.IsDirty Then
                Dim CompanyConnection As New SqlClient.SqlConnection(DataAccess.ConnectionString)
                Dim KmpmodulCommand As New SqlClient.SqlCommand

                ' A newly constructed connection starts out Closed, so this always opens it.
                If CompanyConnection.State = ConnectionState.Closed Then CompanyConnection.Open()

                Dim CalsalorModulTransaction As SqlClient.SqlTransaction = CompanyConnection.BeginTransaction

                KmpmodulCommand.Connection = CompanyConnection
                KmpmodulCommand.Transaction = CalsalorModulTransaction

                ' Only the INSERT's row count is used below; the trailing SELECT's result is not
                ' read.
                Dim InsertKmitDoc As String = "INSERT INTO dbo.ManagerProgramKmitDocument(LastID, End1Dt, PartnerId, KmitQty, TimeA, TimeL, DayRec, DayLate, Csv, Noti, Vreme, UserID, YouseOr, CompId, IsDeleted) " +
                            "VALUES (@LastID, @End1Dt, @PartnerId, @KmitQty, @TimeA, @TimeL, @DayRec, @DayLate, @Csv, @Noti, getdate(), @UserID, @YouseOr, @CompId, @IsDeleted)" +
                            "SELECT SCOPE_IDENTITY()"
                Try
                    KmpmodulCommand.CommandText = InsertKmitDoc
                    KmpmodulCommand.Parameters.Add("@LastID", SqlDbType.Int)
                    KmpmodulCommand.Parameters.Add("@End1Dt", SqlDbType.DateTime2)
                    KmpmodulCommand.Parameters.Add("@PartnerId", SqlDbType.Int)
                    KmpmodulCommand.Parameters.Add("@KmitQty", SqlDbType.VarChar, 250)
                    KmpmodulCommand.Parameters.Add("@TimeA", SqlDbType.VarChar, 12)
                    KmpmodulCommand.Parameters.Add("@TimeL", SqlDbType.DateTime2)
                    KmpmodulCommand.Parameters.Add("@DayRec", SqlDbType.DateTime2)
                    KmpmodulCommand.Parameters.Add("@DayLate", SqlDbType.Bit)
                    KmpmodulCommand.Parameters.Add("@Csv", SqlDbType.Bit)
                    KmpmodulCommand.Parameters.Add("@Noti", SqlDbType.VarChar, -1)
                    KmpmodulCommand.Parameters.Add("@Vreme", SqlDbType.VarChar, -1)

                    KmpmodulCommand.Parameters("@LastID").Value = LastID
                    KmpmodulCommand.Parameters("@End1Dt").Value = Convert.ToDateTime(ReportDateEdit.DateTime)

                    ' A lookup value is stored only when ValidateLookUpEdit accepts it; otherwise
                    ' PartnerId is written as NULL.
                    If GridHelper.ValidateLookUpEdit(OwnerLookUp, String.Empty, False, False) Then
                        KmpmodulCommand.Parameters("@PartnerId").Value = OwnerLookUp.EditValue
                    Else
                        KmpmodulCommand.Parameters("@PartnerId").Value = DBNull.Value
                    End If

                    KmpmodulCommand.Parameters("@KmitQty").Value = TitleEdit.Text
                    KmpmodulCommand.Parameters("@TimeA").Value = ShortCodeEdit.Text
                    ' An empty editor text is stored as NULL rather than as a default DateTime.
                    If StartDateEdit.Text = String.Empty Then
                        KmpmodulCommand.Parameters("@TimeL").Value = DBNull.Value
                    Else
                        KmpmodulCommand.Parameters("@TimeL").Value = Convert.ToDateTime(StartDateEdit.DateTime)
                    End If
                    If EndDateEdit.Text = String.Empty Then
                        KmpmodulCommand.Parameters("@DayRec").Value = DBNull.Value
                    Else
                        KmpmodulCommand.Parameters("@DayRec").Value = Convert.ToDateTime(EndDateEdit.DateTime)
                    End If
                    KmpmodulCommand.Parameters("@DayLate").Value = PrimaryCheck.Checked
                    KmpmodulCommand.Parameters("@Csv").Value = SecondaryCheck.Checked
                    KmpmodulCommand.Parameters("@Noti").Value = NotesMemo.Text
                    ' This branch stores an empty string for an unchecked folder, while the OleDb
                    ' branch stores NULL.
                    If FolderCheck.Checked = True Then
                        KmpmodulCommand.Parameters("@Vreme").Value = FolderEdit.Text
                    Else
                        KmpmodulCommand.Parameters("@Vreme").Value = String.Empty
                    End If

                    ' ExecuteNonQuery returns the affected row count, so the transaction commits
                    ' only when exactly one row went in; any other count shows an alert and leaves
                    ' the transaction uncommitted until it is disposed.
                    KmitId = KmpmodulCommand.ExecuteNonQuery()
                    If KmitId = 1 Then
                        CalsalorModulTransaction.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)
                    Else
                        GridHelper.ShowTimedAlert("Saving error", 10000)
                    End If
                Catch ex As Exception
                    ' Any failure while filling or executing undoes the insert before the message
                    ' is shown.
                    CalsalorModulTransaction.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString)
                Finally
                    ' Runs on success and on failure alike, releasing the connection, command and
                    ' transaction built for this single save.
                    CompanyConnection.Close()
                    CompanyConnection.Dispose()
                    KmpmodulCommand.Dispose()
                    KmpmodulCommand = Nothing
                    CalsalorModulTransaction.Dispose()
                    CalsalorModulTransaction = Nothing
                End Try
            Else
                ' Same insert through OleDb, using DataAccess2's connection string.
                Dim CompanyConnection As New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                Dim KmpmodulCommand As New OleDb.OleDbCommand

                If CompanyConnection.State = ConnectionState.Closed Then CompanyConnection.Open()

                Dim CalsalorModulTransaction As OleDb.OleDbTransaction = CompanyConnection.BeginTransaction

                KmpmodulCommand.Connection = CompanyConnection
                KmpmodulCommand.Transaction = CalsalorModulTransaction

                ' Uses ? placeholders and the database's Now in place of getdate().
                Dim InsertKmitDoc As String = "INSERT INTO ManagerProgramKmitDocument(LastID, End1Dt, PartnerId, KmitQty, TimeA, TimeL, DayRec, DayLate, Csv, Noti, Vreme, UserID, YouseOr, CompId, IsDeleted) " +
                            "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, Now, ?, ?, ?, ?)"

                Try
                    KmpmodulCommand.CommandText = InsertKmitDoc
                    ' OleDb binds placeholders by position and ignores the names, so the order of
                    ' these Add calls must follow the column order in the INSERT.
                    KmpmodulCommand.Parameters.Add("@LastID", OleDb.OleDbType.Integer)
                    KmpmodulCommand.Parameters.Add("@End1Dt", OleDb.OleDbType.Date)
                    KmpmodulCommand.Parameters.Add("@PartnerId", OleDb.OleDbType.Integer)
                    KmpmodulCommand.Parameters.Add("@KmitQty", OleDb.OleDbType.VarChar, 250)
                    KmpmodulCommand.Parameters.Add("@TimeA", OleDb.OleDbType.VarChar, 12)
                    KmpmodulCommand.Parameters.Add("@TimeL", OleDb.OleDbType.Date)
                    KmpmodulCommand.Parameters.Add("@DayRec", OleDb.OleDbType.Date)
                    KmpmodulCommand.Parameters.Add("@DayLate", OleDb.OleDbType.Boolean)
                    KmpmodulCommand.Parameters.Add("@Csv", OleDb.OleDbType.Boolean)
                    KmpmodulCommand.Parameters.Add("@Noti", OleDb.OleDbType.LongVarChar)
                    KmpmodulCommand.Parameters.Add("@Vreme", OleDb.OleDbType.LongVarChar)

                    KmpmodulCommand.Parameters("@LastID").Value = LastID
                    ' .Date drops the time part, so a report date entered at 14:30 is stored as
                    ' midnight of that day; the SqlClient branch keeps the full value.
                    KmpmodulCommand.Parameters("@End1Dt").Value = ReportDateEdit.DateTime.Date

                    If GridHelper.ValidateLookUpEdit(OwnerLookUp, String.Empty, False, False) Then
                        KmpmodulCommand.Parameters("@PartnerId").Value = OwnerLookUp.EditValue
                    Else
                        KmpmodulCommand.Parameters("@PartnerId").Value = DBNull.Value
                    End If

                    KmpmodulCommand.Parameters("@KmitQty").Value = TitleEdit.Text
                    KmpmodulCommand.Parameters("@TimeA").Value = ShortCodeEdit.Text
                    If StartDateEdit.Text = String.Empty Then
                        KmpmodulCommand.Parameters("@TimeL").Value = DBNull.Value
                    Else
                        KmpmodulCommand.Parameters("@TimeL").Value = StartDateEdit.DateTime
                    End If
                    If EndDateEdit.Text = String.Empty Then
                        KmpmodulCommand.Parameters("@DayRec").Value = DBNull.Value
                    Else
                        KmpmodulCommand.Parameters("@DayRec").Value = EndDateEdit.DateTime
                    End If
                    KmpmodulCommand.Parameters("@DayLate").Value = PrimaryCheck.Checked
                    KmpmodulCommand.Parameters("@Csv").Value = SecondaryCheck.Checked
                    KmpmodulCommand.Parameters("@Noti").Value = NotesMemo.Text
                    If FolderCheck.Checked = True Then
                        KmpmodulCommand.Parameters("@Vreme").Value = FolderEdit.Text
                    Else
                        ' An unchecked folder is stored as NULL here.
                        KmpmodulCommand.Parameters("@Vreme").Value = DBNull.Value
                    End If

                    KmitId = KmpmodulCommand.ExecuteNonQuery()
                    If KmitId = 1 Then
                        CalsalorModulTransaction.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)
                    Else
                        GridHelper.ShowTimedAlert("Saving error", 10000)
                    End If
                Catch ex As Exception
                    CalsalorModulTransaction.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString)
                Finally
                    CompanyConnection.Close()
                    CompanyConnection.Dispose()
                    KmpmodulCommand.Dispose()
                    KmpmodulCommand = Nothing
                    CalsalorModulTransaction.Dispose()
                    CalsalorModulTransaction = Nothing
                End Try
            End If

            ' The refresh handler is called with Nothing for both sender and arguments, and only
            ' when the registry returns a form.
            If Not IsNothing(ServiceRegistry.GetRecordGridForm29()) Then ServiceRegistry.GetRecordGridForm29().OnRefreshClicked(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The current text is passed in as the starting value, and the returned value always replaces
    ''' the editor's text.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        FolderEdit.Text = AppHelper.BrowseForFilteredFile(strSolbetorEmail, FolderEdit.Text, False, BeautifyTimeFormat, String.Empty)
    End Sub

    ''' <summary>
    ''' Stamps the end editor with the current time. When the folder option is checked, it
    ''' re-enables Preview, resolves the folder path and sends two MCI commands, the first carrying
    ''' that path.
    ''' </summary>
    Private Sub RestoreButton_Click(sender As Object, e As EventArgs) Handles RestoreButton.Click
        Try
            EndDateEdit.DateTime = Now
            If Me.FolderCheck.Checked = True Then
                Me.PreviewButton.Enabled = True
                ' Missing registry values come back as an empty string because of the default
                ' argument.
                Dim KmitPut As String = CStr(DataAccess.SettingsKey.GetValue(OpenSavePath, String.Empty))
                Dim UserGrPt As String = CStr(DataAccess.SettingsKey.GetValue(OpenSaveGr, String.Empty))
                ' On first use the combined path is written to the key, so later calls read the
                ' stored value instead of rebuilding it.
                If UserGrPt = String.Empty Then
                    DataAccess.SettingsKey.SetValue(OpenSaveGr, AppHelper.CombinePathSegments(KmitPut, OpenSavePt), RegistryValueKind.String)
                    UserGrPt = AppHelper.CombinePathSegments(KmitPut, OpenSavePt)
                End If
                FolderEdit.Text = AppHelper.CombinePathSegments(UserGrPt, strSuccessSend)
                KmitPath = FolderEdit.Text
                ' The resolved path is appended directly after the command text, with no quoting.
                Dim IdcStoreProc As String = String.Concat("SET SUID= ", KmitPath)
                Dim IdcField As String = String.Empty
                mciSendString(IdcStoreProc, IdcField, 0, 0)
                IdcField = "SET SUPD= "
                IdcStoreProc = String.Empty
                mciSendString(IdcField, IdcStoreProc, 0, 0)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the folder label, folder editor and the browse, preview and restore buttons
    ''' together.
    ''' </summary>
    Private Sub ShowPartnerContact(ContactVisibility As Boolean)
        FolderLabel.Visible = ContactVisibility
        FolderEdit.Visible = ContactVisibility
        BrowseButton.Visible = ContactVisibility
        PreviewButton.Visible = ContactVisibility
        Me.RestoreButton.Visible = ContactVisibility
    End Sub

    ''' <summary>
    ''' Checking or clearing the folder option shows or hides the controls that depend on it.
    ''' </summary>
    Private Sub FolderCheck_CheckedChanged(sender As Object, e As EventArgs) Handles FolderCheck.CheckedChanged
        ShowPartnerContact(FolderCheck.Checked)
    End Sub
End Class
