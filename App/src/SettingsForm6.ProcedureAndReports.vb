' Event handlers for this settings form. The procedure handler checks the connection and a
' database flag, decrypts a stored value with the machine and user keys, asks for confirmation,
' then runs a stored procedure and copies its output parameters into text boxes. Three report
' handlers open a DocumentEditorForm behind a wait form, with the toolbar disabled meanwhile. The
' other handlers hide a panel when a tab is selected, show one of two startup forms depending on
' DataAccess.IsDirty, and delete selected grid rows on the Delete key after a Yes answer.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class SettingsForm6
    Inherits XtraForm

    ''' <summary>
    ''' Runs four guards in order: connection test, flag query, a non-empty decrypted value, and a
    ''' Yes answer. Each failed guard shows a message and returns before the command is built. Any
    ''' exception, including SQL errors, is caught below and shown in a Stop box.
    ''' </summary>
    Private Sub OnRunProcedureClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If DataAccess.TestActiveConnection(False) = True Then
                ' A scalar result of 0 stops the run. Any other value lets it continue.
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Return
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' Both keys are passed to Decrypt in this order, machine key first and then user key,
            ' together with the AesCrypto default salt, iterations, IV and key size.
            Dim idc As String = LicenseManager.ReadMachineKey()
            Dim ids As String = LicenseManager.ReadUserKey()

            Dim noTrans As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)

            ' An empty query result shows the warning here and then fails the next check as well.
            ' The user therefore sees two boxes with the same text, first a Warning and then a
            ' Stop.
            If noTrans.Length > 0 Then
                noTrans = AesCrypto.Decrypt(noTrans, idc, ids, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142426660)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                noTrans = String.Empty
            End If

            ' This check also stops the run when decryption itself yields an empty string.
            If noTrans.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142426660)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If

            With Me
                ' Button2 (No) is the default, so pressing Enter does not run the procedure. No
                ' and Cancel both return.
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142426857)), TranslationModule.Translate(CallerVerifier.GetString2(-1143203055)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            End With

            ' Called on the shared CommandConnection before the command is created on it.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            Using lvCmd As New SqlCommand(CallerVerifier.GetString2(-1141924103), DataAccess.CommandConnection)
                lvCmd.CommandType = CommandType.StoredProcedure
                ' The single input parameter is declared as varchar(7) and carries the decrypted
                ' value.
                lvCmd.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
                lvCmd.Parameters(CallerVerifier.GetString2(-1144161811)).Value = noTrans
                lvCmd.Parameters.Add(CallerVerifier.GetString2(-1141924134), SqlDbType.VarChar, 50)
                lvCmd.Parameters(CallerVerifier.GetString2(-1141924134)).Direction = ParameterDirection.Output
                lvCmd.Parameters.Add(CallerVerifier.GetString2(-1141924179), SqlDbType.VarChar, 50)
                lvCmd.Parameters(CallerVerifier.GetString2(-1141924179)).Direction = ParameterDirection.Output
                lvCmd.Parameters.Add(CallerVerifier.GetString2(-1141924174), SqlDbType.VarChar, 50)
                lvCmd.Parameters(CallerVerifier.GetString2(-1141924174)).Direction = ParameterDirection.Output
                lvCmd.Parameters.Add(CallerVerifier.GetString2(-1141924217), SqlDbType.VarChar, 50)
                lvCmd.Parameters(CallerVerifier.GetString2(-1141924217)).Direction = ParameterDirection.Output
                ' A size of -1 declares this output parameter as varchar(max). The other outputs
                ' are limited to 50 characters.
                lvCmd.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
                lvCmd.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output

                Dim iProses As String = String.Empty
                ' Output parameter values can be read only after the command has executed.
                lvCmd.ExecuteNonQuery()

                ' Each of these four outputs overwrites its text box only when
                ' AppHelper.IsNullOrEmptyValue rejects it. Otherwise the box keeps its previous
                ' text.
                If Not AppHelper.IsNullOrEmptyValue(lvCmd.Parameters(CallerVerifier.GetString2(-1141924134)).Value) Then _textEdit52.Text = CStr(lvCmd.Parameters(CallerVerifier.GetString2(-1141924134)).Value)
                If Not AppHelper.IsNullOrEmptyValue(lvCmd.Parameters(CallerVerifier.GetString2(-1141924179)).Value) Then _textEdit62.Text = CStr(lvCmd.Parameters(CallerVerifier.GetString2(-1141924179)).Value)
                If Not AppHelper.IsNullOrEmptyValue(lvCmd.Parameters(CallerVerifier.GetString2(-1141924174)).Value) Then _textEdit7.Text = CStr(lvCmd.Parameters(CallerVerifier.GetString2(-1141924174)).Value)
                If Not AppHelper.IsNullOrEmptyValue(lvCmd.Parameters(CallerVerifier.GetString2(-1141924217)).Value) Then txtWeb.Text = CStr(lvCmd.Parameters(CallerVerifier.GetString2(-1141924217)).Value)

                ' This output is checked only against DBNull. An empty string leaves iProses
                ' empty, so no alert is shown.
                If lvCmd.Parameters(CallerVerifier.GetString2(-1144161831)).Value IsNot DBNull.Value Then iProses = CStr(lvCmd.Parameters(CallerVerifier.GetString2(-1144161831)).Value)

                If iProses.Length > 0 Then
                    ' The returned message is shown through GridHelper.ShowErrorAlert with 5000 as
                    ' its duration argument.
                    GridHelper.ShowErrorAlert(iProses, 5000)
                End If
            End Using
        Catch ex As System.Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try

    End Sub

    Private Sub OnTabPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles _tabControl1.SelectedPageChanged
        ' Acts only when _tabPage2 becomes the selected page and IsSeatFree converts to True.
        ' Nothing in this file makes the panel visible again.
        If _tabControl1.SelectedTabPage Is _tabPage2 Then
            If CBool(LicenseManager.IsSeatFree()) Then
                grcJsNoPesanZzzClosed.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three report handlers differ only in the second string passed to DocumentEditorForm. All
    ''' three pass the same identifier to ActivateOwnedForm, and a new editor is created only when
    ''' that call returns False.
    ''' </summary>
    Private Sub OpenReportOne(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The toolbar stays disabled while the wait form is shown. Finally re-enables it and
            ' closes the wait form, even when opening the editor throws.
            _barDock1.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = False Then
                Dim frm As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing,
                                    CallerVerifier.GetString2(-1142426164), CallerVerifier.GetString2(-1143885346), CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                ' The new editor is owned by this form and opened modeless.
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As System.Exception
            ' Errors appear as a timed alert with 10000 as its duration argument, not as a message
            ' box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            _barDock1.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenReportOne, with a different second string.
    ''' </summary>
    Private Sub OpenReportTwo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            _barDock1.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = False Then
                Dim frm As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing,
                                    CallerVerifier.GetString2(-1142426164), CallerVerifier.GetString2(-1143885430), CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            _barDock1.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenReportOne, with a different second string.
    ''' </summary>
    Private Sub OpenReportThree(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            _barDock1.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = False Then
                Dim frm As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing,
                                    CallerVerifier.GetString2(-1142426164), CallerVerifier.GetString2(-1143885466), CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            _barDock1.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowStartupForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' DataAccess.IsDirty selects the secondary or the primary startup form. Either one is
        ' shown with this form as owner.
        If DataAccess.IsDirty Then
            AppHost.AppHost.SecondaryStartupForm.Show(Me)
        Else
            AppHost.AppHost.PrimaryStartupForm.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' Keys other than Delete are ignored. Button2 (No) is the default, so a Delete press followed
    ''' by Enter deletes nothing.
    ''' </summary>
    Private Sub OnGridDeleteKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLayout04.KeyDown
        If e.KeyCode = Keys.Delete Then
            With Me
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            End With
            ' The CType cast throws if GridLayout04() does not return a GridView, and this handler
            ' has no Try block.
            GridHelper.DeleteSelectedRows2(CType(GridLayout04(), GridView))
        End If
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete flow as OnGridDeleteKey, applied to GridLayout05.
    ''' </summary>
    Private Sub OnListDeleteKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLayout05.KeyDown
        If e.KeyCode = Keys.Delete Then
            With Me
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            End With
            GridHelper.DeleteSelectedRows2(CType(GridLayout05(), GridView))
        End If
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete flow as OnGridDeleteKey, applied to GridLayout03.
    ''' </summary>
    Private Sub OnTreeDeleteKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLayout03.KeyDown
        If e.KeyCode = Keys.Delete Then
            With Me
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            End With
            GridHelper.DeleteSelectedRows2(CType(GridLayout03(), GridView))
        End If
    End Sub

End Class
