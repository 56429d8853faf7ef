Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm6
    Inherits XtraForm

    Private orderEdits As List(Of TextEdit)

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 196 must be allowed for this user. The same number is shown in the refusal
            ' message, so change both together.
            If Not MainMenuHelper.IsFeatureAllowed(196, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 196 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 890, 700)
            ServiceRegistry.SetSlot88(Me)

            ' The lookup's source text is stored in Tag and read back from Tag when binding.
            ' Anything that rebinds later reads the same Tag, so build Tag before the bind call.
            GetLookUp23().Tag = CallerVerifier.GetString2(-1144244239) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144244421)
            GridHelper.BindLookUpFromFile(GetLookUp23(), CStr(GetLookUp23().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242420), False, 12)

            GetNinthLookUp().Tag = CallerVerifier.GetString2(-1144245501) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144245108)
            GridHelper.BindLookUpFromFile(GetNinthLookUp(), CStr(GetNinthLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242360), String.Empty, False, 12)

            GetLookUp48().Tag = CallerVerifier.GetString2(-1144244454) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244089), String.Empty, False) & CallerVerifier.GetString2(-1144244113)
            GridHelper.BindLookUpFromFile(GetLookUp48(), CStr(GetLookUp48().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144231946), String.Empty, False, 12)

            GetFirstLookUp().Tag = CallerVerifier.GetString2(-1144244136) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144243930)
            GridHelper.BindLookUpFromFile(GetFirstLookUp(), CStr(GetFirstLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144231946), False, 12)

            GetSearchLookUp().Tag = CallerVerifier.GetString2(-1144242544) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144242289) & DataAccess.AppDataFolderName, False) & CallerVerifier.GetString2(-1144242279)
            ' This one list is bound from the database with a search view. The other lookups are
            ' bound from a file.
            GridHelper.BindSearchLookUpFromDatabase(GetSearchLookUp(), GetSearchLookUp().Properties.View, CStr(GetSearchLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), String.Empty, True, True)

            GetFifthLookUp().Tag = CallerVerifier.GetString2(-1144258478) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144258131), String.Empty, False) & CallerVerifier.GetString2(-1144258126)
            GridHelper.BindLookUpFromFile(GetFifthLookUp(), CStr(GetFifthLookUp().Tag), CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144250315), String.Empty, False, 12)

            GetFourthLookUp().Tag = CallerVerifier.GetString2(-1143123600) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257937), String.Empty, False) & CallerVerifier.GetString2(-1144257935)
            GridHelper.BindLookUpFromFile(GetFourthLookUp(), CStr(GetFourthLookUp().Tag), CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144250215), String.Empty, False, 12)

            GetThirdLookUp().Tag = CallerVerifier.GetString2(-1144258038) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257685), String.Empty, False) & CallerVerifier.GetString2(-1144257667)
            GridHelper.BindLookUpFromFile(GetThirdLookUp(), CStr(GetThirdLookUp().Tag), CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234129), String.Empty, False, 12)

            GetSecondLookUp().Tag = CallerVerifier.GetString2(-1144257754) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257401), String.Empty, False) & CallerVerifier.GetString2(-1144257431)
            GridHelper.BindLookUpFromFile(GetSecondLookUp(), CStr(GetSecondLookUp().Tag), CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234034), String.Empty, False, 12)

            GetTenthLookUp().Tag = CallerVerifier.GetString2(-1143528583) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257107), String.Empty, False) & CallerVerifier.GetString2(-1144257097)
            GridHelper.BindLookUpFromFile(GetTenthLookUp(), CStr(GetTenthLookUp().Tag), CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234449), String.Empty, False, 12)

            ' The reference box is filled from a single scalar query each time the form loads.
            GetReferenceTextBox().Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144374941))

            ' The eighth and seventh lookups share one source. Each is cleared to DBNull after
            ' binding, so both open with no selection.
            GetEighthLookUp().Tag = CallerVerifier.GetString2(-1143528248) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144427922), String.Empty, False) & CallerVerifier.GetString2(-1143528339)
            GridHelper.BindLookUpFromFile(GetEighthLookUp(), CStr(GetEighthLookUp().Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 12)
            GetEighthLookUp().EditValue = DBNull.Value
            GetSeventhLookUp().Tag = CallerVerifier.GetString2(-1143528248) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144427922), String.Empty, False) & CallerVerifier.GetString2(-1143528339)
            GridHelper.BindLookUpFromFile(GetSeventhLookUp(), CStr(GetSeventhLookUp().Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 12)
            GetSeventhLookUp().EditValue = DBNull.Value
            ' The date field is set as short-date text, so it starts at today.
            GetDate19().Text = AppHelper.GetTodayShortDate()

            ' The order of this list is the order Number all uses. The first entry gets 1 and the
            ' last of the 59 gets 59, so inserting a field shifts every later number. The list
            ' must already exist before Load runs, or the first Add throws and the remaining setup
            ' is skipped.
            orderEdits.Add(GetText14())
            orderEdits.Add(GetText12())
            orderEdits.Add(GetText24())
            orderEdits.Add(GetText25())
            orderEdits.Add(GetText10())
            orderEdits.Add(GetText16())
            orderEdits.Add(GetText45())
            orderEdits.Add(GetText43())
            orderEdits.Add(GetOrderEdit01())
            orderEdits.Add(GetText39())
            orderEdits.Add(GetOrderEdit02())
            orderEdits.Add(GetSecondTextBox())
            orderEdits.Add(GetText31())
            orderEdits.Add(GetText62())
            orderEdits.Add(GetFifthTextBox())
            orderEdits.Add(GetEighthTextBox())
            orderEdits.Add(GetSeventhTextBox())
            orderEdits.Add(GetThirdTextBox())
            orderEdits.Add(GetOrderEdit03())
            orderEdits.Add(GetTwelfthTextBox())
            orderEdits.Add(GetEleventhTextBox())
            orderEdits.Add(GetTenthTextBox())
            orderEdits.Add(GetNinthTextBox())
            orderEdits.Add(GetFourthTextBox())
            orderEdits.Add(GetFourteenthTextBox())
            orderEdits.Add(GetFifteenthTextBox())
            orderEdits.Add(GetSixteenthTextBox())
            orderEdits.Add(GetOrderEdit04())
            orderEdits.Add(GetTwentiethTextBox())
            orderEdits.Add(GetOrderEdit05())
            orderEdits.Add(GetOrderEdit06())
            orderEdits.Add(GetOrderEdit07())
            orderEdits.Add(GetOrderEdit08())
            orderEdits.Add(GetOrderEdit09())
            orderEdits.Add(GetOrderEdit10())
            orderEdits.Add(GetOrderEdit11())
            orderEdits.Add(GetNineteenthTextBox())
            orderEdits.Add(GetSeventeenthTextBox())
            orderEdits.Add(GetOrderEdit12())
            orderEdits.Add(GetOrderEdit13())
            orderEdits.Add(GetOrderEdit14())
            orderEdits.Add(GetOrderEdit15())
            orderEdits.Add(GetOrderEdit16())
            orderEdits.Add(GetOrderEdit17())
            orderEdits.Add(GetOrderEdit18())
            orderEdits.Add(GetOrderEdit19())
            orderEdits.Add(GetOrderEdit20())
            orderEdits.Add(GetOrderEdit21())
            orderEdits.Add(GetOrderEdit22())
            orderEdits.Add(GetOrderEdit23())
            orderEdits.Add(GetOrderEdit24())
            orderEdits.Add(GetOrderEdit25())
            orderEdits.Add(GetOrderEdit26())
            orderEdits.Add(GetOrderEdit27())
            orderEdits.Add(GetOrderEdit28())
            orderEdits.Add(GetOrderEdit29())
            orderEdits.Add(GetOrderEdit30())
            orderEdits.Add(GetOrderEdit31())
            orderEdits.Add(GetOrderEdit32())

        Catch ex As Exception
            ' Any failure in setup ends up here. Lookups bound before the failure keep their data.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528378) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translation runs in Finally, so the form's labels are translated even when setup
            ' fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub OnHelpClicked(sender As Object, e As EventArgs)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    Private Sub OnClearAllClicked(sender As Object, e As EventArgs)
        Try
            Dim xsize As TextEdit

            ' Every field in orderEdits is set to zero. An empty list leaves them all untouched,
            ' but the checkbox and text below are still reset.
            For i = 0 To orderEdits.Count - 1
                xsize = orderEdits(i)
                xsize.EditValue = 0
            Next
            ' Clear all also unchecks Check55 and resets Text56, not only the sequence fields.
            GetCheck55().Checked = False
            GetText56().Text = CallerVerifier.GetString2(-1144099316)

        Catch ex As Exception
            ' The error is shown as a timed alert with 10000 passed as its duration, not as a
            ' modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnNumberAllClicked(sender As Object, e As EventArgs)
        Try
            Dim xsize As TextEdit
            ' Numbers start at 1 and follow list order, so orderEdits(0) gets 1, orderEdits(1)
            ' gets 2, and so on. An exception stops the loop with no message, and fields already
            ' numbered keep their new values.
            For i = 0 To orderEdits.Count - 1
                xsize = orderEdits(i)
                xsize.EditValue = i + 1
            Next
        Catch
        End Try
    End Sub

    Private Sub OnCheckboxChanged(sender As Object, e As EventArgs)
        ' Checking Check34 disables these two fields. Text14 is also the first entry in
        ' orderEdits, so Clear all and Number all still write to it while it is disabled.
        GetText14().Enabled = Not GetCheck34().Checked
        GetLinkedTextBox().Enabled = Not GetCheck34().Checked
    End Sub
End Class
