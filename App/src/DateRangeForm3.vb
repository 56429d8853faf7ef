' Lets the user set a start date, an end date or both on a batch of records whose ids arrive as
' one comma-separated string. On load the id string is counted for the title and confirmation
' text, then the run button builds one UPDATE over all the ids and refreshes the main grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class DateRangeForm3
    Dim recordIds As String
    Dim recordIdArray As String()

    Sub New(Optional ids As String = "")
        InitializeComponent()
        recordIds = ids
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            If recordIds.Length > 0 Then
                ' The array is only used for counting; the SQL below uses the raw id string.
                ' Example: "4,7,9" gives three elements, so the title ends "No:3".
                recordIdArray = recordIds.ToString.Replace("][", String.Empty).Replace(")", String.Empty).Split(","c)
                Me.Text = String.Format("{0} No:{1}", TranslationModule.Translate("TOPLU TARİF GÜNCELLE"), recordIdArray.Length)
            Else
                ' An empty id string means there is nothing to edit, so the form reports it and
                ' closes itself.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bir hata oluştu veya işleme dahil edilecek kayıtlar uygun değil, tekar seçmeyi deneyin."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including after Close, so the form's captions are always
            ' translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles RunButton.Click

        ' Both dates must be empty to block the run; either one alone is enough to continue.
        If StartDate.Text = String.Empty And EndDate.Text = String.Empty Then
            XtraMessageBox.Show(TranslationModule.Translate("Lütfen bir tarih seçiniz."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Değişiklikler {0} tarif için uygulanacaktır, onaylıyormusunuz?"), recordIdArray.Length), TranslationModule.Translate("Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Try
                Dim _s As String = String.Empty
                Dim _setedit As String = String.Empty
                Dim EventIdu As String = String.Empty


                If StartDate.Text <> String.Empty Then _setedit = "EventStartDate='" & AppHelper.FormatQuotedDate(StartDate.Text)
                If EndDate.Text <> String.Empty Then
                    ' The comma separator is added only when a start date clause exists, so an
                    ' end-date-only update has no leading comma.
                    If _setedit.Length > 0 Then _s = ","
                    _s &= "EventEndDate='" & AppHelper.FormatQuotedDate(EndDate.Text)
                End If


                ' Both branches send the same statement; only the executor and connection differ
                ' by mode.
                If DataAccess.IsLocalMode Then

                    EventIdu = "update RES_EventsCarAdd set " & _setedit & _s & " where Id in (" & recordIds.ToString & ")"
                    DataAccess.ExecuteNonQueryReport(EventIdu, DataAccess.ConnectionString3, 100, True, False)

                Else


                    EventIdu = "update RES_EventsCarAdd set " & _setedit & _s & " where Id in (" & recordIds.ToString & ")"
                    DataAccess2.ExecuteWithStatus(EventIdu, 100, True, False, True)

                End If
                ' Reapplies the main grid's filter state so it reloads the changed rows.
                ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
    End Sub

End Class
