' Shows one record from dbo.YonetimBelgeleri by ID in read-only edit fields and a grid, and marks
' in red the fields whose text contains the search text passed in. The constructor stores the ID,
' the search text and an optional screen position, and Form_Load uses them in order: it registers
' the form, places it, reads the row, highlights matches, then fills the grid. The buttons open
' related forms as owned forms or remove this record's button from the caller form. The form
' clears its ServiceRegistry entry on close.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordDetailForm2
    ''' <summary>
    ''' Zero or less means no record is selected; every button handler and Form_Load check for a
    ''' value above zero first.
    ''' </summary>
    Dim _SabitID As Integer = 0
    Dim veriOku As OleDbDataReader
    Dim veriOkuSQL As String
    Dim _Durum As String
    Dim _locX As Integer
    Dim _locY As Integer
    ''' <summary>
    ''' A locX or locY of -1 means no position was given, so the saved or default bounds are kept.
    ''' </summary>
    Public Sub New(ByVal SecilenID As Integer, ByVal _Aranan As String, Optional ByVal locX As Integer = -1, Optional ByVal locY As Integer = -1)
        InitializeComponent()
        Me._SabitID = SecilenID
        Me._Durum = _Aranan
        _locX = locX
        _locY = locY
    End Sub
    ''' <summary>
    ''' Saving bounds is best effort, but the Finally block still clears the registry entry even if
    ''' saving throws.
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Call FormLauncher.SaveFormBounds(Me)
        Catch
        Finally
            ServiceRegistry.SetRecordDetailForm2(Nothing)
        End Try
    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetRecordDetailForm2(Me)
            ' Restores saved bounds first, passing 500 and 372, so a caller-supplied position
            ' below can override only the location.
            Call FormLauncher.RestoreFormBounds(Me, 500, 372)
            ' Both coordinates must be given. For example, locX 100 and locY 200 place the form at
            ' Left 120 and Top 230, offset from the point passed in.
            If Not _locX = -1 And Not _locY = -1 Then
                Me.Left = _locX + 20
                Me.Top = _locY + 30
            End If
            If Me._SabitID > 0 Then
                veriOkuSQL = "Select * From dbo.YonetimBelgeleri Where IDYonetimBelge=" & Me._SabitID & ""
                veriOku = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, veriOkuSQL, True)
                ' With no matching row the fields stay empty, but highlighting and the grid fill
                ' below still run.
                If veriOku.HasRows Then
                    veriOku.Read()
                    CodeEdit.Text = veriOku.Item("IDYonetimBelge")
                    NameEdit.Text = veriOku.Item("Modul").ToString()
                    TitleEdit.Text = veriOku.Item("BelgeAdi").ToString()
                    StreetEdit.Text = veriOku.Item("IslemTipi").ToString()
                    CityEdit.Text = veriOku.Item("Onayla").ToString()
                    FaxEdit.Text = veriOku.Item("Onaylayan").ToString()
                    PhoneEdit.Text = veriOku.Item("Duzenleyen").ToString()
                    EmailEdit.Text = veriOku.Item("Gorev").ToString()
                    PostalCodeEdit.Text = veriOku.Item("PolitikaAdi").ToString()
                    veriOku.Close()
                    veriOku = Nothing
                End If
                Call KopyalaKayit()
                Call GridViewVeriGonder()
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Seçilmiş bir kayıt yok"), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Closes the reader if an exception left it open after Read, then translates the
            ' form's captions on every path.
            If veriOku IsNot Nothing AndAlso Not veriOku.IsClosed Then veriOku.Close()
            veriOku = Nothing
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Sub GridViewVeriGonder()
        Try
            ' The query is stored in the shared DataAccess.BaseUrl before the table is filled, so
            ' any other code reading that property afterwards sees this query.
            DataAccess.BaseUrl = "Select * From dbo.YonetimBelgeleri Where IDYonetimBelge=" & Me._SabitID & ""
            RecordsGrid.DataSource = DataAccess2.FillDataTable(DataAccess.BaseUrl, "YonetimBelgeleri")
            ' If any named column is missing, the exception jumps to the alert and the width
            ' settings after it are skipped.
            RecordsView.Columns("ID").Visible = False
            RecordsView.OptionsView.ColumnAutoWidth = True
            RecordsView.Columns("DuzeltmeNo").Width = 57
            RecordsView.Columns("BelgeTuru").Width = 170
            RecordsView.Columns("YururlukTarihi").Width = 60
            RecordsView.Columns("PolitikaAdi").Width = 180

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub HistoryButton_Click(sender As Object, e As EventArgs) Handles HistoryButton.Click
        If Me._SabitID > 0 Then
            ' Opens the lookup grid for this record, keyed on the "ID" column.
            FormLauncher.OpenLookUpEditGrid(Me, Me._SabitID, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "ID")
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Seçilmiş bir kayıt yok"), 10000)
        End If
    End Sub
    Sub KopyalaKayit()
        Try
            ' Checks six label and edit pairs. Name, title and code fields are never highlighted.
            ' Any error is swallowed so loading goes on.
            HighlightIfMatch(StreetLabel, StreetEdit)
            HighlightIfMatch(CityLabel, CityEdit)
            HighlightIfMatch(FaxLabel, FaxEdit)
            HighlightIfMatch(PhoneLabel, PhoneEdit)
            HighlightIfMatch(PostalCodeLabel, PostalCodeEdit)
            HighlightIfMatch(EmailLabel, EmailEdit)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub HighlightIfMatch(ByVal Tanim As LabelControl, ByVal Veri As TextEdit)
        Try
            If Veri.Text.Length = 0 Then Exit Sub
            ' Whitespace is removed before matching. For example, "Ali Veli" becomes "AliVeli",
            ' which contains "iVe" and so turns red. A Nothing search text makes Contains throw,
            ' and the empty Catch ignores it.
            Dim Aranan As String = Regex.Replace(Veri.Text, "\s+", String.Empty)
            If Aranan.ToString.Contains(_Durum) Then
                Veri.ForeColor = Color.Red
                Veri.Font = New Font("Tahoma", 10.0, FontStyle.Bold)
                Tanim.ForeColor = Color.Red
                Tanim.Font = New Font("Tahoma", 8.25, FontStyle.Bold)
            End If
        Catch
        End Try
    End Sub
    Private Sub CmdKayit_Click(sender As Object, e As EventArgs) Handles EditButton.Click
        Try
            If Me._SabitID > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' An Exit here still runs the Finally block, so the wait form is closed when an
                ' existing owned form is activated instead of a new one being opened.
                If FormLauncher.ActivateOwnedForm(Me, "BelgeDuzeltme") Then Exit Sub
                Dim Form As New RecordGridForm45("ID", TranslationModule.Translate("Kayıt Lsitesi") & NameEdit.Text, Me._SabitID, True, True, True, Nothing, Nothing, String.Empty, String.Empty, Me._SabitID)
                Me.AddOwnedForm(Form)
                Form.Show()
            End If
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub DismissButton_Click(sender As Object, e As EventArgs) Handles DismissButton.Click
        Try
            ' Finds the caller form's check button for this record under the "BelgeDuzeltme" key.
            ' If none exists, a warning is shown and this form stays open.
            Dim xcx As CheckButton = ServiceRegistry.GetCallerIdForm().FindCheckButton("BelgeDuzeltme", Me._SabitID)
            If xcx Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Kayıt bulunamadı."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The button is removed from the caller's entry panel before this form closes.
            ServiceRegistry.GetCallerIdForm().GetEntryPanel.Controls.Remove(xcx)
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub CmdSil_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            If Me._SabitID > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If FormLauncher.ActivateOwnedForm(Me, "BelgeDuzeltmeSil") Then Exit Sub
                ' Passes the search text and the current time to the new form.
                Dim Form As New RecordsForm7("ID", TranslationModule.Translate("Kayıt Lsitesi") & NameEdit.Text, Me._SabitID, True, True, True, Nothing, _Durum, Now)
                Me.AddOwnedForm(Form)
                Form.Show()
            End If
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub CmdKonrol_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            If Me._SabitID > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If FormLauncher.ActivateOwnedForm(Me, "BelgeKontrol") Then Exit Sub
                ' Opens the other detail form for the same ID with mode argument 2.
                Dim Form As New RecordDetailForm(Me._SabitID, 2)
                Me.AddOwnedForm(Form)
                Form.Show()
            End If
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
