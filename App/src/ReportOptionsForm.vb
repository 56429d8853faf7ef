' Lets the user choose options for a stock-availability report, then either preview a printable
' report or open a grid of the same data. The constructor stores the report type. The Load handler
' uses that type to set the window title and the sht* fields, which Coreport and GetOutputFormat
' read later, so Load must run before either button is used. Both buttons get their query text
' from Coreport. Printing fills a DataTable from it and binds a copy to a report, while the grid
' button passes the text to GridForm8 through DataAccess.ControlTypeName.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportOptionsForm
    ''' <summary>
    ''' Holds the Byte report type as text, and comparisons such as ReportType = 1 rely on VB
    ''' converting it back to a number. Values 1 and 2 pick the product variants, and any other
    ''' value picks the cassette variant.
    ''' </summary>
    Private ReportType As String
    Private UserSiteID As Integer
    ''' <summary>
    ''' shtLabel, shtValue and shtName are set by the Load handler from the report type and read by
    ''' Coreport and GetOutputFormat, so they are Nothing until Load has run.
    ''' </summary>
    Private shtLabel As String
    Private shtValue As String
    Private shtName As String

    ''' <summary>
    ''' Only ReportTypeID is stored, and its default of 1 selects the first report variant.
    ''' </summary>
    Sub New(Optional ReportTypeID As Byte = 1, Optional UserSitID As Integer = 141)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ReportType = ReportTypeID
    End Sub

    ''' <summary>
    ''' Checks the feature right, sets captions and the sht* fields for the report type, and decides
    ''' whether the custom layout group is shown. The form is translated in Finally, so translation
    ''' happens even after an error.
    ''' </summary>
    Private Sub PrLiList_Load(sender As Object, e As EventArgs) Handles Me.Load 'Load event for report screen
        Try
            ' Without the right, the splash screen is closed and the message points the user to
            ' AppHelper.AppInfo before the form is closed.
            If MainMenuHelper.IsFeatureAllowed(141, "") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Вие нямате права за принтиране на справка от тази форма.(#") & 141 & ")!" + vbNewLine + "Моля обърнете се към " & AppHelper.AppInfo, TranslationModule.Translate("Достъп!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            ' Types 1 and 2 set the same field values and differ only in the title, while any
            ' other type, for example 3, uses shti_products and the client label.
            If ReportType = 1 Then
                Text = TranslationModule.Translate("Справка по наличности на стоки в казиа")
                shtName = "shti_product"
                shtLabel = TranslationModule.Translate("Досие")
                shtValue = "Стока"
            ElseIf ReportType = 2 Then
                Text = TranslationModule.Translate("Справка по наличности на премерени стоки в казиа")
                shtName = "shti_product"
                shtLabel = TranslationModule.Translate("Досие")
                shtValue = "Стока"
            Else
                Text = TranslationModule.Translate("Справка по наличности на касети")
                shtName = "shti_products"
                shtLabel = TranslationModule.Translate("Каса при клиент")
                shtValue = "Клиент"
            End If
            ' Puts the type-specific label into the second combo entry and selects it, so by
            ' default GetOutputFormat matches its shtLabel case.
            cbPreview.Properties.Items.Item(1) = shtLabel
            cbPreview.EditValue = shtLabel
            ' The custom layout path is offered only when SentinelValue equals this fixed number
            ' and the CodeChars entry at index 5 is "1". In that case the path is prefilled from
            ' the user name, and otherwise its group is hidden. SimpleButton1_Click repeats the
            ' same test to choose which report to show.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "1" Then
                TextEdit34.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "caSite")
            Else
                GroupControl2.Visible = False
            End If
        Catch ex As Exception
            ' Errors are shown as an alert that lasts 10000 ms instead of being passed to the
            ' caller.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the Coreport query, copies the result into a new DataSet and previews it, either with a
    ''' layout loaded from the TextEdit34 path or with the built-in DetailReport2.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click 'Print the document
        Try
            Cursor = Cursors.WaitCursor
            Dim formData As New DataTable
            formData = DataAccess2.FillDataTable(Coreport(), "")
            Dim pungame As DataSet = New DataSet
            ' The table is copied because a DataTable can belong to only one DataSet, and the
            ' report then binds to that first table by its name.
            pungame.Tables.Add(formData.Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "1" Then
                ' If loading the layout returns Nothing, no preview opens and no message is shown.
                Dim report As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout(TextEdit34.Text, False)
                If Not report Is Nothing Then
                    If ReportType = 1 Then
                        report.Parameters.Item("RepHeaderTitle").Value = TranslationModule.Translate("Справка по наличности на стоки в казиите")
                    ElseIf ReportType = 2 Then
                        report.Parameters.Item("RepHeaderTitle").Value = TranslationModule.Translate("Справка по наличности на премерени стоки в казиите")
                    Else
                        report.Parameters.Item("RepHeaderTitle").Value = TranslationModule.Translate("Справка по наличности на касети в клиентите")
                    End If
                    report.DataSource = pungame
                    report.DataMember = pungame.Tables(0).TableName
                    TranslationModule.TranslateReport(report)
                    report.ShowPreview()
                End If
            Else
                Dim report As New DetailReport2
                If ReportType = 1 Then
                    report.Parameters.Item("RepHeaderTitle").Value = TranslationModule.Translate("Справка по наличности на стоки в казиите")
                ElseIf ReportType = 2 Then
                    report.Parameters.Item("RepHeaderTitle").Value = TranslationModule.Translate("Справка по наличности на премерени стоки в казиите")
                Else
                    report.Parameters.Item("RepHeaderTitle").Value = TranslationModule.Translate("Справка по наличности на касети в клиентите")
                End If
                report.DataSource = pungame
                report.DataMember = pungame.Tables(0).TableName
                TranslationModule.TranslateReport(report)
                report.ShowPreview()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The cursor is reset in Finally, so a failed query or report does not leave it in the
            ' wait state.
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds the query text from the sht* fields, the where clause from
    ''' DataAccess.BuildWhereClause and the output suffix from GetOutputFormat. Type 1 adds leading
    ''' text from MainMenuHelper.BuildDisplayText, and the other types start directly with the fixed
    ''' prefix.
    ''' </summary>
    Private Function Coreport() As String
        Dim _listame As String
        Dim WhereRec As String = String.Empty
        _listame = IIf(ckRecnegIncluded.Checked = False, "", String.Empty)
        ' Only type 3 passes the in_Stock fragment to the where builder, and the other types pass
        ' an empty string.
        If ReportType = 3 Then WhereRec = " AND in_Stock = "

        If DataAccess.IsDirty Then
            If ReportType = 1 Then
                Return "" + MainMenuHelper.BuildDisplayText("MySQL_NP.Country", "MySQL_NP.Country", MainMenuHelper.ShowInvest, String.Empty) + "Сдаден КАСОВ АПАРАТ ОТ ТИП " + shtName + "" + shtValue + "" + DataAccess.BuildWhereClause(_listame, WhereRec, True, "", "") + "" + GetOutputFormat(cbPreview) & IIf(ChBoxOpenPreview.Checked, "", "")
            Else
                Return "Сдаден КАСОВ АПАРАТ ОТ ТИП " + shtName + "" + shtValue + "" + DataAccess.BuildWhereClause(_listame, WhereRec, True, "", "") + "" + GetOutputFormat(cbPreview) & IIf(ChBoxOpenPreview.Checked, "", "")
            End If
        Else
            If ReportType = 1 Then
                Return "" + MainMenuHelper.BuildDisplayText("MySQL_NP.Country", "MySQL_NP.Country", MainMenuHelper.ShowInvest, String.Empty) + "Сдаден КАСОВ АПАРАТ ОТ ТИП " + shtName + "" + shtValue + "" + DataAccess.BuildWhereClause(_listame, WhereRec, True, "", "") + "" + GetOutputFormat(cbPreview) & IIf(ChBoxOpenPreview.Checked, "", "")
            Else
                Return "Сдаден КАСОВ АПАРАТ ОТ ТИП " + shtName + "" + shtValue + "" + DataAccess.BuildWhereClause(_listame, WhereRec, True, "", "") + "" + GetOutputFormat(cbPreview) & IIf(ChBoxOpenPreview.Checked, "", "")
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps the combo's displayed text back to an untranslated value, comparing it with translated
    ''' strings so it matches the form's current language. The first matching case wins, so if
    ''' shtLabel equals one of the translated output texts, that earlier case is used. Any text that
    ''' matches no case gives an empty string.
    ''' </summary>
    Private Function GetOutputFormat(cb As ComboBoxEdit) As String
        Select Case cb.EditValue
            Case TranslationModule.Translate("върху PDF")
                Return "върху PDF"
            Case shtLabel
                Return "MySQL_NP.Country"
            Case TranslationModule.Translate("върху TXT")
                Return ""
            Case TranslationModule.Translate("върху Word")
                Return "върху Word"
            Case TranslationModule.Translate("върху RTF")
                Return "върху RTF"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Opens a grid of the same query: the Coreport text is stored in DataAccess.ControlTypeName
    ''' and passed to GridForm8 along with three parallel one-item lists, one of which holds
    ''' shtLabel.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Cursor = Cursors.WaitCursor
            DataAccess.ControlTypeName = Coreport()
            Dim listame As New List(Of String) From {
               "MySQL_NP.Country"
             }
            Dim listam As New List(Of String) From {
               shtLabel
             }
            Dim listal As New List(Of String) From {
               "2000"
             }
            ' A new grid form is created only when FormLauncher.ActivateOwnedForm returns False,
            ' and it is added to this form's owned forms before it is shown.
            If Not FormLauncher.ActivateOwnedForm(Me, "") Then
                Dim MyReportForm As New GridForm8(DataAccess.ControlTypeName, Text, 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, listame, listam, listal, Nothing, Nothing)
                AddOwnedForm(MyReportForm)
                MyReportForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the check box's label each time its value changes.
    ''' </summary>
    Private Sub ChBoxOpenPreview_EditValueChanged(sender As Object, e As EventArgs) Handles ChBoxOpenPreview.EditValueChanged
        AppHelper.UpdateCheckLabel(ChBoxOpenPreview)
    End Sub

    ''' <summary>
    ''' Opens a file browser that starts from the current layout path and puts the returned path in
    ''' the text box.
    ''' </summary>
    Private Sub SolbetorButtonSelectDatier2_Click(sender As Object, e As EventArgs) Handles SolbetorButtonSelectDatier2.Click
        TextEdit34.Text = AppHelper.BrowseForFilteredFile("", TextEdit34.Text, False, "", String.Empty)
    End Sub
End Class
