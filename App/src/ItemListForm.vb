' Runs the actions selected on this form against a comma-separated list of IDs received in the
' constructor. Loading shows that list with its count and fills two lookups, and each button
' builds a label string from the IDs plus the current lookup or filter text. Every button then
' funnels into SendReport, which asks for confirmation and runs the label through one of two
' data-access calls chosen by DataAccess.IsDirty. SendReport reads aInd, which Load fills, so it
' relies on Load having run first.
Imports System.Text.Json
Imports DevExpress.XtraEditors
Imports d = DevExpress.XtraEditors
Imports dd = DevExpress.XtraEditors.Controls
Imports dx = DevExpress.Utils
Imports dl = DevExpress.Data
Imports dg = DevExpress.XtraGrid
Imports dgrv = DevExpress.XtraGrid.Views.Grid
Imports dt = System.Data
Imports du = DevExpress.Utils
Imports dn = DevExpress.XtraNavBar
Imports dp = DevExpress.XtraPrinting
Imports dr = DevExpress.XtraEditors.Repository

Imports sd = System.Drawing
Imports sc = System.ComponentModel
Imports ss = System.Security.Permissions

Public NotInheritable Class ItemListForm

    ''' <summary>
    ''' Raw ID string as passed in, reused unchanged in every label.
    ''' </summary>
    Dim sID As String
    Dim aInd() As String
    ''' <summary>
    ''' sOznacenie is overwritten by each button before SendReport; RpcInd is set only by the submit
    ''' button.
    ''' </summary>
    Dim RpcInd, sOznacenie As String

    Public Sub New(ByVal ids As String)

        ' Tento hovor je požadovaný dizajnérom.
        InitializeComponent()
        sID = ids

    End Sub


    Private Sub ItemListForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Split keeps empty entries, so "5,7,9" gives 3 items, "5,7," gives 3 and an empty sID
            ' gives 1.
            Me.aInd = sID.Split(","c)

            Me.InputMemo.Text = sID
            Me.MemoTab.Text = "Pohľadávky (" & Me.aInd.Length.ToString & ")"
            ' Tag holds the spec string that the next call reads back, so it must be set before
            ' binding.
            FirstLookUp.Tag = "901|" & DataAccess.FormatLabelText("cisdefrozsiahly", String.Empty, False) & "|"
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(FirstLookUp.Tag), "", "Číselník", String.Empty, False, 12)
            SecondLookUp.Tag = "300|" & DataAccess.FormatLabelText("inicis-pom3", "cpoh,porovnanie", False) & "|"
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), "", "", "", False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even when a lookup fails to bind.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub


    Private Sub RefreshButton_Click(sender As System.Object, e As System.EventArgs) Handles RefreshButton.Click
        ' With sID "5,7" this becomes "Výkaz " plus the lookup text plus " DD(5,7)".
        sOznacenie = "Výkaz " & GridHelper.GetLookUpEditText(FirstLookUp, False) & " DD(" & sID.ToString & ")"
        SendReport(sOznacenie)
    End Sub

    Private Sub OpenEditorButton_Click(sender As Object, e As EventArgs) Handles OpenEditorButton.Click
        Try
            ' A new editor is created only when this call returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "cisdefrozsiahly") Then
                ' Falls back to -1 when the lookup value cannot be converted.
                Dim idCis As Integer = DataAccess2.ToIntOrDefault(FirstLookUp.EditValue, -1)
                Dim frBalik As New RecordGridForm17("", TranslationModule.Translate(""), CStr(idCis), True, True, True, FirstLookUp, Nothing)
                ' Owned forms minimize and close together with this form.
                MyBase.AddOwnedForm(frBalik)
                frBalik.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub CopyButton_Click(sender As Object, e As EventArgs) Handles CopyButton.Click

        ' The same flag also picks the execution path inside SendReport.
        If DataAccess.IsDirty Then
            sOznacenie = "Odoslanie externého číselníku FO " & sID.ToString & " do ÚP"
        Else
            sOznacenie = "Odoslanie externého číselníku " & sID.ToString & " do ÚP"
        End If

        SendReport(sOznacenie)
    End Sub

    Private Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        If DataAccess.IsDirty Then
            sOznacenie = "Odoslanie číselníka pre stredisko FO " & sID.ToString & " do ÚP"
        Else
            sOznacenie = "Odoslanie číselníka pre stredisko " & sID.ToString & " do ÚP"
        End If
        SendReport(sOznacenie)

    End Sub


    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        Try
            ' A failed check leaves RpcInd empty, so the label is still built and sent.
            If Not GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                RpcInd = ""
            Else
                RpcInd = SecondLookUp.EditValue.ToString
            End If
            sOznacenie = "Odoslanie výkazového výboru " & RpcInd & " DD(" & sID.ToString & ")"
            SendReport(sOznacenie)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, "Chyba pri odoslaní", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        sOznacenie = "Odoslanie menu " & FilterEdit.Text & " DD(" & sID.ToString & ")"
        SendReport(sOznacenie)
    End Sub

    Private Sub SendReport(ByVal bolo As String)
        ' The default button is No, and only Yes proceeds; No and Cancel do nothing. The count
        ' shown is aInd.Length.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Chystáte sa odoslať {0} DD(y), prajete si pokračovať ?"), aInd.Length), TranslationModule.Translate("Otázka"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try

                If DataAccess.IsDirty Then
                    DataAccess.ExecuteNonQueryReport(bolo, DataAccess.Connection, 100, True, True)
                Else
                    DataAccess2.ExecuteWithStatus(bolo, 100, True, True, True)
                End If

                ' Reached only when execution did not throw, and only if a main grid form is
                ' registered.
                If Not ServiceRegistry.GetMainGridForm() Is Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, "Chyba pri odoslaní", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub DownloadButton_Click(sender As Object, e As EventArgs) Handles DownloadButton.Click
        ' Sends the bare ID string as the label.
        sOznacenie = "" & sID.ToString & ""
        SendReport(sOznacenie)
    End Sub

End Class
