' Runs one chosen action on a batch of records whose ids arrive as a single string such as
' "Sipariş:'12','15'". Load parses that string into ids, puts the record count in the title and
' fills a lookup with four numbered choices, starting on 4. kg writes one ExportHelper.RecordEntry
' per id, using the spin value and the status text emirdurumu maps from the lookup. The other
' buttons open owned forms, reusing an open one through FormLauncher.ActivateOwnedForm, or call
' DataAccess2.ExecuteWithStatus. Only Load fills ids, so kg relies on Load having run past its
' early exit.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class BulkActionForm

    ''' <summary>
    ''' Kept exactly as received because PageSetupForm and LinkButton take the raw string, prefix
    ''' and quotes included.
    ''' </summary>
    Dim siparisids As String
    Dim nesnemodul As String
    Public Sub New(siparis As String, modul As String)

        'Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra hazırlama gerekli olan her hangi bir başlatma işlemini ekleyin.
        siparisids = siparis
        nesnemodul = modul
    End Sub

    ''' <summary>
    ''' Stays Nothing if Load exits early or fails before parsing.
    ''' </summary>
    Dim ids() As String

    Private Sub BulkActionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Leaves before ids is parsed, but the Finally block still translates the form.
            If CStr(FormLauncher.ActiveFilter(0)) = "Grup" Then
                XtraMessageBox.Show(TranslationModule.Translate("Bu formu kullanamazsınız.."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' With "Sipariş:'12','15'", removing the prefix and quotes leaves "12,15", which
            ' splits into {"12","15"}, so the title reads "(2 Kayıt )".
            ids = siparisids.Replace("Sipariş:", "").Replace("'", "").Split(New Char() {","c})
            Me.Text = "(" & ids.Length & " Kayıt )"
            ' The conditions are kept on the lookup's Tag and passed on to BindLookUpFromFile. The
            ' value 4 fits the fourth branch of emirdurumu.
            SourceLookUp.Tag = SqlClauseBuilder.BuildNumberedConditions(New List(Of String)({"Dosya Üretimini Bitir", "Dosya Üretimini Duraklat", "Güncelle", "Nesne Detayı"}), "Görevler", "Grup")
            GridHelper.BindLookUpFromFile(SourceLookUp, CStr(SourceLookUp.Tag), "Görevler", "Grup", String.Empty, False, 12)
            SourceLookUp.EditValue = 4


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Values 1 to 3 give their own status text, and 4 or anything else, including an empty
    ''' selection, gives the same text.
    ''' </summary>
    Private Function emirdurumu() As String
        Dim secilen As Object = SourceLookUp.EditValue
        If secilen = 1 Then
            Return "Dosya Üretimini Bitirildi"
        ElseIf secilen = 2 Then
            Return "Dosya Üretimi Duraklatıldı"
        ElseIf secilen = 3 Then
            Return "Dosya Güncellendi"
        ElseIf secilen = 4 Then
            Return "Detay İncelendi"

        Else
            Return "Detay İncelendi"
        End If
    End Function

    ''' <summary>
    ''' Runs kg first and then opens the transfer form, whether or not kg wrote anything.
    ''' </summary>
    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles DetailsButton.Click
        kg()

        Try
            ' A new form is built only when ActivateOwnedForm returns False, so repeated clicks
            ' don't stack copies.
            If FormLauncher.ActivateOwnedForm(Me, "Nesne Aktarma Formu") = False Then
                Dim aktarmaFormu As New PageSetupForm(siparisids, nesnemodul)
                ' An owned form is minimized and closed along with this form.
                Me.AddOwnedForm(aktarmaFormu)
                aktarmaFormu.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenDialogButton_Click(sender As Object, e As EventArgs) Handles OpenDialogButton.Click

        Try
            ' The Finally block always closes the splash.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, "Nesne Görevlendirme") = False Then
                ' Has the same arguments as ExportButton except for the empty last one, so no id
                ' filter is applied.
                Dim gorevFormu As New RecordEditorForm16("Görevler", String.Empty, String.Empty, "Servisler", True, True, True, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(gorevFormu)
                gorevFormu.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)

        End Try


    End Sub

    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        ' Passes a fixed key, while LinkButton adds "-" and the raw id string.
        DataAccess2.ExecuteWithStatus("Saat Hareketleri", 30, True, True, True)
    End Sub

    Private Sub kg()
        Try
            ' A count of zero shows a warning and writes no entries.
            If CountSpin.EditValue = 0 Then
                XtraMessageBox.Show("İş emrinde yapılacak işlemleri girin.", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If
            ' Writes one entry per id. A non-numeric id makes CInt throw, which stops the loop and
            ' leaves any entries already written in place.
            For i = 0 To ids.Length - 1
                ExportHelper.RecordEntry(CInt(ids(i)), String.Empty, CInt(CountSpin.EditValue), False, emirdurumu())
            Next i

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try


    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        kg()
    End Sub

    Private Sub EditButton_Click(sender As Object, e As EventArgs) Handles EditButton.Click
        If FormLauncher.ActivateOwnedForm(Me, "Nesne Aktarma Formu") = False Then
            Dim aktarmaFormu As New PageSetupForm(siparisids, nesnemodul)
            Me.AddOwnedForm(aktarmaFormu)
            aktarmaFormu.Show()
        End If
    End Sub

    Private Sub LinkButton_Click(sender As Object, e As EventArgs) Handles LinkButton.Click
        DataAccess2.ExecuteWithStatus("Saat Hareketleri-" & siparisids.ToString, 30, True, True, True)
    End Sub

    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Try
            ' The Finally block closes the splash on both the success and error paths.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, "Nesne Görevlendirme") = False Then
                ' Strips the prefix and quotes and lists each id as its own literal, so
                ' "Sipariş:'12','15'" becomes "IN ('12','15')".
                Dim gorevFormu As New RecordEditorForm16("Görevler", String.Empty, String.Empty, "Servisler", True, True, True, Nothing, Nothing, "Where nesnesiparisid IN ('" & String.Join("','", siparisids.Replace("Sipariş:", "").Replace("'", "").Split(New Char() {","c})) & "')")
                Me.AddOwnedForm(gorevFormu)
                gorevFormu.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, "Nesne Aktarma Formu") = False Then

                ' Opens with empty arguments, so unlike EditButton this form is not tied to the
                ' current batch.
                Dim aktarmaFormu As New PageSetupForm(String.Empty, String.Empty)
                Me.AddOwnedForm(aktarmaFormu)
                aktarmaFormu.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
End Class
