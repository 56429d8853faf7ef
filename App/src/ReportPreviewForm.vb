' Previews or exports a PDF report for one record whose id is given to the constructor. On load, a
' global value and a code-character check decide whether the layout options group is enabled; if
' it is, the remember flag and layout path are restored. The preview button loads a dataset
' asynchronously. It then binds that data either to a layout loaded from the path in ValueEdit or
' to GroupFooterReport. On close, the remember flag is written to the settings key, and the path
' is written too when the flag is checked.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraReports.UI

Public Class ReportPreviewForm


    ''' <summary>
    ''' Holds the constructor's integer as text; the default of 0 gives "0". It is concatenated into
    ''' the lookup query and the PDF name, and converted back with CInt for the data loader.
    ''' </summary>
    Private recordId As String

    Sub New(Optional ByVal id As Integer = 0)


        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        recordId = CStr(id)

    End Sub

    ''' <summary>
    ''' The flag is stored as a DWord. The path is saved only when the flag is checked, so closing
    ''' while unchecked keeps the previously saved path. Any registry error is swallowed so closing
    ''' cannot fail.
    ''' </summary>
    Sub ReportPreviewForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            DataAccess.SettingsKey.SetValue("CheckEdit1", RememberCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            If RememberCheck.Checked = True Then DataAccess.SettingsKey.SetValue("sNumeRegDoc", ValueEdit.Text, Microsoft.Win32.RegistryValueKind.String)
        Catch
        End Try

    End Sub

    Private Sub ReportPreviewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' Index 7 is tested here, while the check below tests index 5.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "aumente_pret" Then
                XtraMessageBox.Show(TranslationModule.Translate("20136"), TranslationModule.Translate("6") _
                    , System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' This same condition gates the layout branch in RaportdDoc. When the group is
            ' disabled, previews always use GroupFooterReport.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "aumente_pret" Then
                Me.RememberCheck.Checked = CBool(DataAccess.SettingsKey.GetValue("CheckEdit1", False))
                getTextEditText()
            Else
                OptionsGroup.Enabled = False
            End If

        Catch ex As Exception
            ' Shows the message for 10000 ms; the Finally block translates the form even after a
            ' failure.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Async Sub: the splash screen is shown before the await, and the Finally block closes it on
    ''' every exit path.
    ''' </summary>
    Private Async Sub RaportdDoc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click

        Dim ds As System.Data.DataSet

        Try
            'cod pentru raport 
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ds = Await ReportContext.DispatchDataLoader.sp_DOCinStorno(CInt(recordId), False, 0D, 0D)
            ' A Nothing result closes the splash screen, shows an error and returns; Finally still
            ' runs.
            If ds Is Nothing Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("20136"), TranslationModule.Translate("6") _
                                         , System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "aumente_pret" Then

                Dim loadedReport As XtraReport = GridHelper.LoadReportLayout(ValueEdit.Text, False)

                ' If the layout fails to load, the method neither shows nor exports anything.
                If loadedReport IsNot Nothing Then
                    loadedReport.DataSource = ds
                    If ExportCheck.Checked Then
                        ' For record 42 this yields "\factStornate 42.pdf" combined with
                        ' ServerAddress.
                        Dim previewExportPath As String = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "\factStornate " & recordId.ToString & ".pdf")
                        ReportHelper.ExportReportToPdf(Me, loadedReport, previewExportPath, True, String.Empty, String.Empty, True, String.Empty, String.Empty, Nothing)
                    Else
                        ' Translation is applied only on the preview path, not before export.
                        TranslationModule.TranslateReport(loadedReport)
                        loadedReport.ShowPreview()
                    End If
                End If

            Else
                Dim fallbackReport As New GroupFooterReport()
                fallbackReport.DataSource = ds
                If ExportCheck.Checked Then
                    Dim fallbackExportPath As String = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "\factStornate " & recordId.ToString & ".pdf")
                    ReportHelper.ExportReportToPdf(Me, fallbackReport, fallbackExportPath, True, String.Empty, String.Empty, True, String.Empty, String.Empty, Nothing)
                Else
                    TranslationModule.TranslateReport(fallbackReport)
                    fallbackReport.ShowPreview()
                End If
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("6") _
                       , System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        ' The current path is passed in as the starting point of the browse.
        ValueEdit.Text = AppHelper.BrowseForFilteredFile("Taxes", ValueEdit.Text, False, "Pdf", String.Empty)
    End Sub
    Private Sub RememberCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RememberCheck.CheckedChanged
        ' Refills ValueEdit whenever the flag is toggled, so the path follows the chosen source.
        getTextEditText()
    End Sub

    Private Sub getTextEditText()
        Try
            ' The record id is concatenated into the query text; the result is a stored layout
            ' path, or empty when none exists.
            Dim getSet As String = DataAccess2.ExecuteScalarString("QUERY_PART_1" & DataAccess.BuildQualifiedPath("DB_NAME", "TABLE_NAME") & "QUERY_PART_2" & recordId.ToString & "QUERY_PART_3")
            If RememberCheck.Checked = False Then

                RememberCheck.Text = TranslationModule.Translate("NedeƟerminat")
                ' An empty lookup falls back to the saved setting, or else to UserName combined
                ' with "_Formulare\FACTURI".
                If getSet = String.Empty Then
                    ValueEdit.Text = CStr(DataAccess.SettingsKey.GetValue("sNumeRegDoc", AppHelper.CombinePathSegments(MainMenuHelper.UserName, "_Formulare\FACTURI")))
                Else
                    ValueEdit.Text = getSet
                End If

            Else

                ' When the flag is checked, the saved setting (or its default) fills ValueEdit.
                RememberCheck.Text = TranslationModule.Translate("Configurat")
                ValueEdit.Text = CStr(DataAccess.SettingsKey.GetValue("sNumeRegDoc", AppHelper.CombinePathSegments(MainMenuHelper.UserName, "_Formulare\FACTURI")))

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


End Class
