' Takes a comma-separated selection text, shows how many pieces it holds, and lets the user pick a
' target from a lookup. On confirmation it builds one command text from resource strings, the
' chosen value and the raw selection text. It runs that command through one of two data-access
' paths, then refreshes two other forms if they are open. Load must run first, because it sets
' UnitSelectList, which the OK click reads.
Imports DevExpress.XtraSplashScreen

Public Class ExportForm10

    Dim vtable As String
    Dim UnitSelectList As String()

    Public Sub New(Optional ByVal nok As String = "")
        InitializeComponent()
        ' The default is empty, and an empty value makes Load close the form.
        vtable = nok

    End Sub
    Private Sub Manage_Collection_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            If vtable.Length > 0 Then
                ' The count is the number of pieces left after removing two resource texts and
                ' splitting on commas. If neither text appears, "a,b,c" gives 3.
                UnitSelectList = vtable.ToString.Replace(My.Resources.str2927, String.Empty).Replace(My.Resources.str3146, String.Empty).Split(","c)

                Me.Text = String.Format(My.Resources.str3150, TranslationModule.Translate(My.Resources.str2409), UnitSelectList.Length)

                TargetLookUp.Tag = My.Resources.str32 & DataAccess.FormatLabelText(My.Resources.str2753, String.Empty, False) & My.Resources.str33

                GridHelper.BindLookUpFromFile(TargetLookUp, CStr(TargetLookUp.Tag), My.Resources.str3008, My.Resources.str3137, String.Empty, False, 12)


            Else
                ' The splash screen is closed before the error is shown, and then the form closes.
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(My.Resources.str2408), TranslationModule.Translate(My.Resources.str3147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(My.Resources.str3147), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This sits in Finally, so the form is translated even after an error.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles ConfirmButton.Click
        Dim msg As String

        If Not GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(My.Resources.str2397), TranslationModule.Translate(My.Resources.str3147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The default button is the second one, No. Only Yes goes on; No and Cancel both exit.
        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(My.Resources.str3151), UnitSelectList.Length), TranslationModule.Translate(My.Resources.str2822), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            Exit Sub

        End If
        Try
            msg = String.Empty

            ' vtable goes in unchanged, unlike the stripped copy used for counting.
            msg = My.Resources.str3152 & TargetLookUp.EditValue & My.Resources.str3153 & vtable.ToString & My.Resources.str33

            ' DataAccess.IsDirty decides the path. When it is set, the command runs on
            ' DataAccess.Connection; otherwise DataAccess2 runs it.
            If (DataAccess.IsDirty) Then
                DataAccess.ExecuteNonQueryReport(msg, DataAccess.Connection, 100, True, False)
            Else
                DataAccess2.ExecuteWithStatus(msg, 100, True, False, True)

            End If

            ' Each refresh runs only when ServiceRegistry returns an instance.
            If Not ServiceRegistry.GetRecordGridForm52() Is Nothing Then
                ServiceRegistry.GetRecordGridForm52().RefreshGridFilters(Nothing, Nothing)
            End If
            If Not ServiceRegistry.GetRecordEditForm8() Is Nothing Then
                ServiceRegistry.GetRecordEditForm8().refreshBarSubItems_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(My.Resources.str3147), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
