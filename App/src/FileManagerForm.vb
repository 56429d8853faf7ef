''' <summary>
''' Shows a button for each entry returned by ProcessingState.ScanInvoices and opens the chosen one
''' in the main form. The constructor stores seven values that are passed unchanged to every button.
''' Load first calls ExportRevisioned on the main form, then builds the buttons, updates the group
''' caption and translates the form. A button click imports the file named by its Tag from the
''' folder MainMenuHelper.LastQuery. DeleteButton removes every file in that folder whose name
''' starts with ProcessingState.InvoicePrefix. Cancel, a button click and a delete all close the
''' form.
''' </summary>
Public NotInheritable Class FileManagerForm

    ''' <summary>
    ''' These fields are only held here to be passed to each ProcessingState.AddButton call.
    ''' </summary>
    Private tur As Integer
    Private forma As Integer
    Private sim As Integer
    Private bakici As Integer
    Private sorgu As String
    Private araci As String
    Private durum As String
    Private kapa As Boolean

    ' FORM YÜKLENİYOR
    Public Sub New(ByVal turValue As Integer, ByVal formaValue As Integer, ByVal simValue As Integer, ByVal kapaValue As Boolean, ByVal sorguValue As String, ByVal araciValue As String, ByVal durumValue As String)
        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        tur = turValue
        forma = formaValue
        sim = simValue
        kapa = kapaValue
        sorgu = sorguValue
        araci = araciValue
        durum = durumValue

    End Sub
    ' FORM YÜKLENMESİ BİTTİ

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Close()
    End Sub

    ' FORM YÜKLENİYOR
    Private Sub FileManagerForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Text = TranslationModule.Translate("Kayıt Ekranlarının Hızlı Açılışı")
            ' The export runs before CreateButtons, so the scan that follows sees its result.
            ServiceRegistry.GetMainForm2().ExportRevisioned()

            Call CreateButtons()
            Call UpdateCaption()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translation sits in Finally, so it still runs after an error.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ' FORM YÜKLENMESİ BİTTİ

    ' FORMUN BARINI ŞEKİLLENDİR
    Private Sub UpdateCaption()
        ' This counts the controls in ItemsPanel, so it must run after CreateButtons. For example,
        ' three buttons give "(3)".
        ItemsGroup.Text = String.Format(TranslationModule.Translate("Seçmek İçin Açılımlar ({0})"), ItemsPanel.Controls.Count)
    End Sub
    ' FORMUN BARINI ŞEKİLLENDİR

    Private Sub CreateButtons()
        Try
            Dim baslik As New List(Of String)
            Dim varsayilan As New List(Of String)
            ' ScanInvoices fills both lists as pairs. varsayilan must hold at least baslik.Count
            ' entries.
            ProcessingState.ScanInvoices(baslik, varsayilan)

            Dim i As Integer
            For i = 0 To baslik.Count - 1
                ' The caption is the translated "Yeni Sekme" followed by varsayilan(i). The click
                ' handler is ItemButton_Click.
                ProcessingState.AddButton(ItemsPanel, TranslationModule.Translate("Yeni Sekme") & "" & varsayilan(i) & "", baslik(i), tur, forma, sim, AddressOf ItemButton_Click, kapa, sorgu, araci, durum, String.Empty, 7, Nothing)
            Next
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim bldr As DevExpress.XtraEditors.SimpleButton = CType(sender, DevExpress.XtraEditors.SimpleButton)

            ' The button's Tag is joined to LastQuery to form the full path that is imported.
            ServiceRegistry.GetMainForm2().ImportFile(AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, CStr(bldr.Tag)))

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' formu kapat
            Close()
        End Try
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        Try
            Dim bilgeti As New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            ' When the folder does not exist, a warning is shown and nothing is deleted.
            If bilgeti.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Birden fazla yeni sekme veya derinlik alanı bulmadığından geri gidilemez"), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Only files matching the prefix followed by "*" are removed, one at a time.
                For Each Fi As System.IO.FileInfo In bilgeti.GetFiles(ProcessingState.InvoicePrefix & "*")
                    AppHost.FileSystemHelper.FileSystem.DeleteFile(Fi.FullName)
                Next
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Close()
        End Try
    End Sub

End Class
