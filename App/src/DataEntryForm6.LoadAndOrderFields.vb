' Prepares a data-entry form on load and lets the user fill or reset a fixed set of order-number
' fields. The load handler runs in this order: it checks feature 196, restores the window bounds,
' registers the form, binds every lookup editor, reads a reference value and today's date, and
' builds orderEdits. The Clear all and Number all handlers both walk orderEdits from index 0, so
' they only have fields to change once load has filled the list. A checkbox handler enables or
' disables two text boxes together, and any load failure ends in the same Finally step that
' translates the form.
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

    ''' <summary>
    ''' Shared by the load handler, which appends to it, and the Clear all and Number all handlers,
    ''' which read it by index. It starts empty and is never cleared, so every time the load handler
    ''' runs it appends all of its editors again.
    ''' </summary>
    Private orderEdits As New List(Of TextEdit)

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When feature 196 is not allowed, the error text is joined from a translated prefix,
            ' the number 196, a separator and AppHelper.AppInfo, and then Close is called on the
            ' form.
            If Not MainMenuHelper.IsFeatureAllowed(196, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 196 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 890, 700)
            ' Registers this form instance with ServiceRegistry before any lookup is bound.
            ServiceRegistry.SetDataEntryForm6(Me)

            ' Each lookup follows the same two steps: build the Tag from three pieces with
            ' FormatLabelText in the middle, then pass CStr(Tag) to the binder. The Tag therefore
            ' keeps the exact source text that the editor was bound with. The last argument, 12,
            ' is the same for every file-bound lookup here.
            lookUpEdit2.Tag = CallerVerifier.GetString2(-1144244239) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144244421)
            GridHelper.BindLookUpFromFile(lookUpEdit2, CStr(lookUpEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242420), False, 12)

            NinthLookUp.Tag = CallerVerifier.GetString2(-1144245501) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144245108)
            GridHelper.BindLookUpFromFile(NinthLookUp, CStr(NinthLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242360), String.Empty, False, 12)

            lookUpEdit3.Tag = CallerVerifier.GetString2(-1144244454) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244089), String.Empty, False) & CallerVerifier.GetString2(-1144244113)
            GridHelper.BindLookUpFromFile(lookUpEdit3, CStr(lookUpEdit3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144231946), String.Empty, False, 12)

            FirstLookUp.Tag = CallerVerifier.GetString2(-1144244136) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144243930)
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(FirstLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144231946), False, 12)

            SearchLookUp.Tag = CallerVerifier.GetString2(-1144242544) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144242289) & DataAccess.AppDataFolderName, False) & CallerVerifier.GetString2(-1144242279)
            ' This is the only lookup bound through the database binder rather than the file
            ' binder. It also receives its grid view, and the middle piece of its Tag appends
            ' DataAccess.AppDataFolderName.
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUp, SearchLookUp.Properties.View, CStr(SearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), String.Empty, True, True)

            FifthLookUp.Tag = CallerVerifier.GetString2(-1144258478) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144258131), String.Empty, False) & CallerVerifier.GetString2(-1144258126)
            GridHelper.BindLookUpFromFile(FifthLookUp, CStr(FifthLookUp.Tag), CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144250315), String.Empty, False, 12)

            FourthLookUp.Tag = CallerVerifier.GetString2(-1143123600) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257937), String.Empty, False) & CallerVerifier.GetString2(-1144257935)
            GridHelper.BindLookUpFromFile(FourthLookUp, CStr(FourthLookUp.Tag), CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144250215), String.Empty, False, 12)

            ThirdLookUp.Tag = CallerVerifier.GetString2(-1144258038) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257685), String.Empty, False) & CallerVerifier.GetString2(-1144257667)
            GridHelper.BindLookUpFromFile(ThirdLookUp, CStr(ThirdLookUp.Tag), CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234129), String.Empty, False, 12)

            SecondLookUp.Tag = CallerVerifier.GetString2(-1144257754) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257401), String.Empty, False) & CallerVerifier.GetString2(-1144257431)
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234034), String.Empty, False, 12)

            TenthLookUp.Tag = CallerVerifier.GetString2(-1143528583) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257107), String.Empty, False) & CallerVerifier.GetString2(-1144257097)
            GridHelper.BindLookUpFromFile(TenthLookUp, CStr(TenthLookUp.Tag), CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234449), String.Empty, False, 12)

            ' The reference box is filled with one string value read through
            ' DataAccess2.ExecuteScalarString, not bound to a list.
            ReferenceTextBox.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144374941))

            EighthLookUp.Tag = CallerVerifier.GetString2(-1143528248) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144427922), String.Empty, False) & CallerVerifier.GetString2(-1143528339)
            GridHelper.BindLookUpFromFile(EighthLookUp, CStr(EighthLookUp.Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 12)
            ' Setting EditValue to DBNull after binding leaves the editor with no item chosen.
            EighthLookUp.EditValue = DBNull.Value
            ' SeventhLookUp is built from the same Tag pieces and binder arguments as
            ' EighthLookUp, so the two show the same list. Each is cleared to DBNull separately.
            SeventhLookUp.Tag = CallerVerifier.GetString2(-1143528248) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144427922), String.Empty, False) & CallerVerifier.GetString2(-1143528339)
            GridHelper.BindLookUpFromFile(SeventhLookUp, CStr(SeventhLookUp.Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 12)
            SeventhLookUp.EditValue = DBNull.Value
            ' The date editor starts on today's short date from AppHelper.
            dateEdit1.Text = AppHelper.GetTodayShortDate()

            ' The order of this list is the order Number all uses. The first entry gets 1 and the
            ' last of the 59 gets 59, so inserting a field shifts every later number.
            orderEdits.Add(textEdit5)
            orderEdits.Add(textEdit4)
            orderEdits.Add(textEdit8)
            orderEdits.Add(textEdit9)
            orderEdits.Add(textEdit3)
            orderEdits.Add(textEdit6)
            orderEdits.Add(textEdit16)
            orderEdits.Add(textEdit15)
            orderEdits.Add(OrderEdit01)
            orderEdits.Add(textEdit13)
            orderEdits.Add(OrderEdit02)
            orderEdits.Add(SecondTextBox)
            orderEdits.Add(textEdit10)
            orderEdits.Add(textEdit19)
            orderEdits.Add(FifthTextBox)
            orderEdits.Add(EighthTextBox)
            orderEdits.Add(SeventhTextBox)
            orderEdits.Add(ThirdTextBox)
            orderEdits.Add(OrderEdit03)
            orderEdits.Add(TwelfthTextBox)
            orderEdits.Add(EleventhTextBox)
            orderEdits.Add(TenthTextBox)
            orderEdits.Add(NinthTextBox)
            orderEdits.Add(FourthTextBox)
            orderEdits.Add(FourteenthTextBox)
            orderEdits.Add(FifteenthTextBox)
            orderEdits.Add(SixteenthTextBox)
            orderEdits.Add(OrderEdit04)
            orderEdits.Add(TwentiethTextBox)
            orderEdits.Add(OrderEdit05)
            orderEdits.Add(OrderEdit06)
            orderEdits.Add(OrderEdit07)
            orderEdits.Add(OrderEdit08)
            orderEdits.Add(OrderEdit09)
            orderEdits.Add(OrderEdit10)
            orderEdits.Add(OrderEdit11)
            orderEdits.Add(NineteenthTextBox)
            orderEdits.Add(SeventeenthTextBox)
            orderEdits.Add(OrderEdit12)
            orderEdits.Add(OrderEdit13)
            orderEdits.Add(OrderEdit14)
            orderEdits.Add(OrderEdit15)
            orderEdits.Add(OrderEdit16)
            orderEdits.Add(OrderEdit17)
            orderEdits.Add(OrderEdit18)
            orderEdits.Add(OrderEdit19)
            orderEdits.Add(OrderEdit20)
            orderEdits.Add(OrderEdit21)
            orderEdits.Add(OrderEdit22)
            orderEdits.Add(OrderEdit23)
            orderEdits.Add(OrderEdit24)
            orderEdits.Add(OrderEdit25)
            orderEdits.Add(OrderEdit26)
            orderEdits.Add(OrderEdit27)
            orderEdits.Add(OrderEdit28)
            orderEdits.Add(OrderEdit29)
            orderEdits.Add(OrderEdit30)
            orderEdits.Add(OrderEdit31)
            orderEdits.Add(OrderEdit32)

        Catch ex As Exception
            ' Any exception during load stops the remaining steps, including the build of
            ' orderEdits, and shows the message with the translated caption.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528378) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs whether load succeeded, failed, or asked the form to close, so the
            ' controls are always translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub OnHelpClicked(sender As Object, e As EventArgs)
        ' Opens a report template through FormLauncher, passing empty strings for the first and
        ' last text arguments.
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    Private Sub OnClearAllClicked(sender As Object, e As EventArgs)
        Try
            Dim xsize As TextEdit

            ' Every field in orderEdits is reset to the number 0, not to an empty value, so the
            ' fields stay numeric after clearing.
            For i = 0 To orderEdits.Count - 1
                xsize = orderEdits(i)
                xsize.EditValue = 0
            Next
            ' Clear all also unchecks checkEdit3 and resets textEdit18, even though neither is in
            ' orderEdits.
            checkEdit3.Checked = False
            textEdit18.Text = CallerVerifier.GetString2(-1144099316)

        Catch ex As Exception
            ' An error is shown as a timed alert with 10000 as its duration argument. Fields reset
            ' before the error keep their value of 0.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnNumberAllClicked(sender As Object, e As EventArgs)
        Try
            Dim xsize As TextEdit
            ' Numbers start at 1 and follow list order, so orderEdits(0) gets 1, orderEdits(1)
            ' gets 2, and so on. An exception stops the loop and shows an alert, and fields already
            ' numbered keep their new values.
            For i = 0 To orderEdits.Count - 1
                xsize = orderEdits(i)
                ' The number comes from the list position, not from the control name. For example,
                ' OrderEdit01 sits at index 8 and gets 9, and OrderEdit32 at index 58 gets 59.
                xsize.EditValue = i + 1
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnCheckboxChanged(sender As Object, e As EventArgs) Handles checkEdit1.CheckedChanged
        ' Both controls are enabled only while checkEdit1 is unchecked. Disabling textEdit5 does
        ' not shield it from the loops, because it is orderEdits(0), and Number all and Clear all
        ' set its value without checking Enabled.
        textEdit5.Enabled = Not checkEdit1.Checked
        LinkedTextBox.Enabled = Not checkEdit1.Checked
    End Sub
End Class
