' Shows one record from a DataSet handed to the constructor. Load checks the DataSet, restores the
' saved window bounds and loads status for the posting group. It then calls GetData, which fills
' the editors from the first row of TBLKARGO and binds TBLSER to GridView1. GridViewLanguage then
' sets the grid's captions and date editor. The buttons open memo editors, send the memo texts by
' mail, or open the path in TextEdit4, and the bounds are saved again when the form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DetailForm4
    ''' <summary>
    ''' Shared date editor that GridViewLanguage registers with the grid and assigns to both date
    ''' columns, so those cells edit and display with this mask.
    ''' </summary>
    Dim cb As RepositoryItemDateEdit = New RepositoryItemDateEdit() With {
                .EditMask = "dd/MM/yyyy HH:mm",
                .VistaEditTime = DevExpress.Utils.DefaultBoolean.[True],
                .VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
            }

    ''' <summary>
    ''' The DataSet must be passed here, because Load reads it before anything else.
    ''' </summary>
    Public Sub New(dSet As DataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ds = dSet
    End Sub
    Dim p1 As String
    Dim p2 As String
    Dim p3 As String = String.Empty
    Dim p4 As String
    Dim p5 As String
    Dim ds As DataSet
    Private Sub DetailForm4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub DetailForm4_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Closing and exiting here keeps GetData from running against a missing DataSet.
            If ds Is Nothing Then
                XtraMessageBox.Show("Veri yüklenemedi.", "Kayıt Bulunamadı", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' A missing TBLSER only raises a ten-second alert; loading continues, and GetData
            ' later skips the caption step.
            If ds.Tables("TBLSER") Is Nothing Then
                GridHelper.ShowTimedAlert("Kayıt hatası.", 10000)
            End If
            ' Restores the bounds that the FormClosed handler saves.
            FormLauncher.RestoreFormBounds(Me, 1045, 635)
            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
            GetData()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Veritabanı hatası: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub GetData()
        Try

            ' Only the first row is read, so a missing table or an empty one throws here; the
            ' catch shows an alert and every field stays unfilled.
            Dim dr As DataRow = ds.Tables("TBLKARGO").Rows(0)

            TextEdit12.Text = CStr(dr("kime"))
            TextEdit4.Text = CStr(dr("uygulamaadi"))
            TextEdit13.Text = CStr(dr("TextEdit13"))
            ' The combo text is mapped from the same column that TextEdit13 shows as is.
            cbk.Text = DataImporter.MapRegionCode(CStr(dr("TextEdit13")))
            TextEdit11.Text = AppHelper.ToStringOrEmpty(dr("TextEdit11"))
            ' An empty or whitespace value hides both the label and the field instead of showing a
            ' blank.
            faturaGonderGuncelHesap(AppHelper.ToStringOrEmpty(dr("komut")))
            AppHelper.BindGridToTable(GridView1, ds.Tables("TBLSER"), String.Empty)
            GridView1.BestFitColumns()
            GridView1.OptionsView.ColumnAutoWidth = False
            ' Fits the columns a second time now that auto width is off, so widths follow the
            ' content rather than the grid's width.
            GridView1.BestFitColumns()
            If ds.Tables("TBLSER") IsNot Nothing Then
                GridViewLanguage()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Veri bağlama hatası: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridViewLanguage()
        Try

            ' Makes the cells display with the edit mask as well as edit with it.
            cb.Mask.UseMaskAsDisplayFormat = True
            GridControl1.RepositoryItems.Add(cb)
            ' All of these steps share one Try, so the first missing column name stops every
            ' assignment after it.
            GridView1.Columns("KABUL_TARH").ColumnEdit = cb
            GridView1.Columns("URUN_EKLEME_TARHI").ColumnEdit = cb

            GridView1.Columns("AMAZON_URUN_ID").Caption = "ID"
            GridView1.Columns("KABUL_TARH").Caption = "Kabul Tarihi"
            GridView1.Columns("CUSTOM_ALAN").Caption = "Sipariş No"
            GridView1.Columns("KIME").Caption = "Kime"
            GridView1.Columns("URUN_ALT_TIP_ADET").Caption = "Adet"
            GridView1.Columns("URUN_EKLEME_TARHI").Caption = "Oluşturma Tarihi"
            GridView1.Columns("ALICI_NOTU").Caption = "Açıklamalar"
            GridView1.Columns("OZEL").Caption = "Web Sitesi"
            GridView1.Columns("KARGO_SIRKET_ADI").Caption = "Dağıtıcı"
            GridView1.Columns("MANUEAL_ASSIGN_REASON_SEY").Caption = "Ürün Özellikleri"
            GridView1.Columns("SUTUN_11").Caption = "Sütun 11"
            GridView1.Columns("SUTUN_12").Caption = "Sütun 12"

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kolon bağlama hatası: " & ex.Message.ToString, 10000)
        End Try

    End Sub


#Region "members"

    Private Sub faturaGonderGuncelHesap(secim As String)
        If String.IsNullOrWhiteSpace(secim) Then
            LabelControl1.Visible = False
            GuncelHesap.Visible = False
        Else
            GuncelHesap.Text = secim
        End If

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        FormLauncher.ShowMemoEditor(kargoSonuc)
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        FormLauncher.ShowMemoEditor(MemoEdit1)
    End Sub

    Private Sub output(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        MailSender.PromptAndSend(kargoSonuc.Text, MemoEdit1.Text)
    End Sub

    Private Sub LabelControl1111_Click(sender As Object, e As EventArgs) Handles LabelControl1111.Click
        ' Uses the same path that the Process.Start handler below opens.
        FileUtilities.OpenDocument(0, TextEdit4.Text, False)
    End Sub
    Private Sub uygulamaKontrol(sender As Object, e As EventArgs) Handles faturaGondermeBasarili.Click
        System.Diagnostics.Process.Start(TextEdit4.Text)
    End Sub

#End Region

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            ' RowHandle starts at zero, so handle 0 shows as "1"; negative handles are skipped and
            ' keep their default text.
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub


End Class
