' A DevExpress options form where the user picks Dinas/Distributor entries and up to three month
' periods with clear flags, then either previews a stock report or opens a grid of it. Load binds
' the checked combo and decides whether the custom layout row is shown. Both action buttons build
' the same text through BuildReportDescription, which calls BuildPeriodDescription, which turns
' each month combo into a code through GetPeriodCode. The checkedCount field is kept up to date by
' PageComboBox_EditValueChanged and read by AllItemsChecked, so the entity list is left out of the
' text when every item is checked. A period rule break surfaces as OperationCanceledException,
' which both buttons swallow quietly because the message has already been shown.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportOptionsForm6

    ''' <summary>
    ''' The selection is only stored here and applied in Load after the combo is bound. The empty
    ''' default leads Load to check every item.
    ''' </summary>
    Public Sub New(Optional selection As String = "")
        InitializeComponent()
        initialSelection = selection
    End Sub
    Private initialSelection As String
    ''' <summary>
    ''' Holds the number of comma-separated entries in PageComboBox.EditValue. It starts at 0 and
    ''' changes only in the EditValueChanged handler.
    ''' </summary>
    Private checkedCount As Integer

    Private Sub ReportOptionsForm6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If the feature check fails, the splash is closed, an error naming code 116 is shown
            ' and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(116, "LaporanStokPerlengkapan") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Oppss !") & 116 & " " & AppHelper.AppInfo, TranslationModule.Translate("ATTENTION"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            FirstFilterCombo.EditValue = TranslationModule.Translate("Februari")
            SecondFilterCombo.EditValue = String.Empty
            ThirdFilterCombo.EditValue = String.Empty
            ' The Tag is set before the bind call because its text is passed to that call as an
            ' argument.
            PageComboBox.Tag = "0"
            GridHelper.BindCheckedComboBoxToQuery(PageComboBox, CStr(PageComboBox.Tag), "Dinas", "Februari")
            ' A non-empty selection replaces the check state. Otherwise every item is checked,
            ' which is the state AllItemsChecked reports as true once checkedCount catches up.
            If initialSelection.Length > 0 Then
                PageComboBox.EditValue = initialSelection
            Else
                PageComboBox.CheckAll()
            End If
            ' The same two-part test appears in PreviewButton_Click, so the visibility of the
            ' report-name row matches the preview branch. VB's And evaluates both sides.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "27760" Then
                ReportNameEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Laporan")
            Else
                ReportNameGroup.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even after an error or an early close.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' An empty selection stops here before any query or period check runs.
            If PageComboBox.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Isi dulu pilihan Dinas/Distributor"), TranslationModule.Translate("ATTENTION"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim au As New DataTable
            ' The first branch loads a .repx layout from the path in ReportNameEdit and shows
            ' nothing if that returns Nothing. The second branch uses ListingReport4.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "27760" Then
                Dim r As XtraReport = GridHelper.LoadReportLayout(ReportNameEdit.Text, False)

                If Not r Is Nothing Then
                    ' BuildReportDescription can throw OperationCanceledException after showing
                    ' its own message. The empty catch below then ends the click without an alert.
                    au = DataAccess2.FillDataTable(BuildReportDescription(), "StokPerlengkapan")
                    r.DataSource = au
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(r)
                End If
            Else
                Dim f As New ListingReport4
                au = DataAccess2.FillDataTable(BuildReportDescription(), "StokPerlengkapan")
                f.DataSource = au
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(f)
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Function BuildReportDescription() As String
        ' For example, if 3 of 5 items are checked with EditValue "A, B, C", the result is
        ' "Perihal: Laporan Stok Perlengkapan dari Dinas/Distributor :A, B, C " followed by the
        ' period text. With all 5 checked, the middle part is empty.
        Return "Perihal: Laporan Stok Perlengkapan " & IIf(AllItemsChecked(), String.Empty, "dari Dinas/Distributor :" & PageComboBox.EditValue & " ") & BuildPeriodDescription()
    End Function

    ''' <summary>
    ''' Compares EditValue with translated month names, so matching follows the current language. An
    ''' empty or unmatched value returns an empty string, which BuildPeriodDescription treats as an
    ''' unset period.
    ''' </summary>
    Private Function GetPeriodCode(combo As ComboBoxEdit) As String
        Dim ms As Object = combo.EditValue
        If ms = TranslationModule.Translate("Januari") Then
            Return "bha"
        ElseIf ms = TranslationModule.Translate("Februari") Then
            Return "bhb"
        ElseIf ms = TranslationModule.Translate("Maret") Then
            Return "bge"
        ElseIf ms = TranslationModule.Translate("April") Then
            Return "April"
        ElseIf ms = TranslationModule.Translate("Mei") Then
            Return "Mei"
        ElseIf ms = TranslationModule.Translate("Juni") Then
            Return "Juni"
        ElseIf ms = TranslationModule.Translate("Juli") Then
            Return "bhq"
        ElseIf ms = TranslationModule.Translate("Agustus") Then
            Return "bhz"
        ElseIf ms = TranslationModule.Translate("Oktober") Then
            Return "bif"
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' The periods must be filled in order: the second or third needs the first, and the third
    ''' needs the second. On a rule break a message shows and the preview or grid is not opened;
    ''' on an error the period text is empty. Example: first Januari cleared, second Maret kept
    ''' gives "Selama bulan : bha dan dikosongkan dan Sampai dengan : bge dan tidak dikosongkan".
    ''' </summary>
    Private Function BuildPeriodDescription() As String
        Try
            Dim awal As String = String.Empty
            Dim faktur As String = String.Empty
            Dim januari As String = String.Empty
            awal = GetPeriodCode(FirstFilterCombo)
            faktur = GetPeriodCode(SecondFilterCombo)
            januari = GetPeriodCode(ThirdFilterCombo)
            ' First rule: a second or third period without a first one. For example, first empty
            ' and second Maret gives faktur "bge" and awal "", so the message shows and the method
            ' throws.
            If (faktur.Length > 0 Or januari.Length > 0) And awal.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Pilih dulu Awal Bulan"), TranslationModule.Translate("ATTENTION"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Throwing rather than returning makes the calling button abort. The When filter
                ' on the catch lets this exception pass out of the method.
                Throw New OperationCanceledException()
            ElseIf januari.Length > 0 And faktur.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Pilih dulu Awal Bulan"), TranslationModule.Translate("ATTENTION"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            Else
                Dim op As String
                ' When all three codes are empty, no rule is broken and the period text is empty,
                ' so the description ends after the entity part.
                If awal.Length > 0 Then
                    op = "Selama bulan : " & awal & IIf(FirstFilterCheck.Checked, " dan dikosongkan", " dan tidak dikosongkan")
                Else
                    Return String.Empty
                End If
                If faktur.Length > 0 Then
                    op += " dan Sampai dengan : " & faktur & IIf(SecondFilterCheck.Checked, " dan dikosongkan", " dan tidak dikosongkan")
                End If
                If januari.Length > 0 Then
                    op += " dan Sampai dengan : " & januari & IIf(ThirdFilterCheck.Checked, " dan dikosongkan", " dan tidak dikosongkan")
                End If
                Return op
            End If
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    Private Sub PageComboBox_EditValueChanged(sender As Object, e As EventArgs) Handles PageComboBox.EditValueChanged
        Try
            Dim li As Integer
            ' Empty gives 0. Otherwise the count comes from the comma-separated text, so "A, B"
            ' gives 2.
            If PageComboBox.EditValue = String.Empty Then
                li = 0
            Else
                li = PageComboBox.EditValue.ToString.Split(","c).Length
            End If
            checkedCount = li
            ' Shows the count beside the translated caption, for example "Dinas/Distributor (2)".
            SelectionLabel.Text = String.Format("{0} ({1})", TranslationModule.Translate("Dinas/Distributor"), li)
            PageComboBox.RefreshEditValue()
        Catch
        End Try
    End Sub

    Private Function AllItemsChecked() As Boolean
        With PageComboBox
            ' This is accurate only after EditValueChanged has run at least once. Before that,
            ' checkedCount is 0 and matches only an empty item list.
            If .Properties.Items.Count = checkedCount Then
                Return True
            Else
                Return False
            End If
        End With
    End Function

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Cursor = Cursors.WaitCursor
            If PageComboBox.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Pilih Dinas/Distributor dulu"), TranslationModule.Translate("ATTENTION"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The description is written to the shared DataAccess.ControlTypeName and then passed
            ' to GridForm8. A period rule break throws here, before any form is created.
            DataAccess.ControlTypeName = BuildReportDescription()
            Dim lst As List(Of String) = New List(Of String)
            lst.Add("Dinas")
            ' If an owned GridForm8 is already open it is only activated, but the shared
            ' description has already been updated by the line above.
            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then
                Dim frm As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Cetak Laporan Stok Perlengkapan"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, lst, Nothing, Nothing)
                Me.AddOwnedForm(frm) : frm.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub FirstFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstFilterCheck)
    End Sub

    Private Sub SecondFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    Private Sub ThirdFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ThirdFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdFilterCheck)
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' The picker receives PageComboBox itself and runs modally as an owned form, so the click
        ' waits until it closes.
        Dim fr As RowPickerForm2 = New RowPickerForm2(String.Empty, 1024, 728, String.Empty, PageComboBox, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(fr) : fr.ShowDialog()
    End Sub

    Private Sub ReportNameButton_Click(sender As Object, e As EventArgs) Handles ReportNameButton.Click
        ' The current path is passed in, and the file browser is limited to .repx layouts, the
        ' kind the preview loads.
        ReportNameEdit.Text = AppHelper.BrowseForFilteredFile(".", ReportNameEdit.Text, False, "Report (*.repx)|*.repx", String.Empty)
    End Sub

End Class
