' A record-editing form that is given a DataRow and a DataSet, fills its text boxes from the row,
' and checks the [@TKRR] table for related records. If a record for the row's firm already exists,
' it offers to open it. Otherwise it looks up the first [@TKRR] record matching the row's
' OrjinalTanimID and keeps its KayitID in a shared field. That field gates loading the grid list
' and several buttons. Other handlers read the focused grid row's KayitID to open further windows,
' or pre-fill fields on the form returned by ServiceRegistry.GetRecordEditForm2.
Imports DevExpress.XtraEditors

Public NotInheritable Class RecordEditorForm7
    ''' <summary>
    ''' Set only in the constructor; every value the form displays or puts into a query comes from
    ''' this row.
    ''' </summary>
    Dim irsaliyeRow As DataRow
    Dim irsaliyeDkm As DataSet
    Public Sub New(ByVal drw As DataRow, ByVal ds As DataSet)
        InitializeComponent()
        irsaliyeRow = drw
        irsaliyeDkm = ds
    End Sub

    Dim KayitID As Integer = 0
    Dim SQL As String
    Private Sub SerialNumbers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When the sentinel equals 784512 and element 7 of CodeChars is "Yonetici", a
            ' translated error is shown and Close is called.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "Yonetici" Then
                XtraMessageBox.Show(TranslationModule.Translate("Bu ekrana erişim yetkiniz yok!"), TranslationModule.Translate("Yetki Kontrol"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()
            End If
            With Me
                TextEdit5.Text = irsaliyeRow("AlanFirmaUnvani")
                TextEdit7.Text = irsaliyeRow("UrunAd")
                TextEdit2.Text = irsaliyeRow("IrsaliyeID")

                ' The firm title is looked up in AlanFirmaID; the code treats a result of 0 as no
                ' existing record.
                Dim mevcutKayitID As Integer = DataAccess2.ExecuteScalarInt(" select KayitID from [@TKRR] where AlanFirmaID=N'" & Replace(TextEdit5.Text, "'", "''") & "' ")
                If mevcutKayitID = 0 Then
                    ' Quotes are doubled so a value like O'Neil becomes O''Neil and stays inside
                    ' the SQL literal; top(1) keeps only the first match.
                    SQL = " select top(1) * from [@TKRR] where IrsaliyeID=N'" & Convert.ToString(irsaliyeRow("OrjinalTanimID")).Replace("'", "''") & "';"

                    ' DataAccess.IsDirty picks a SqlClient reader or an OleDb reader; both
                    ' branches read the same two columns, and Finally closes the reader even if
                    ' reading throws.
                    If DataAccess.IsDirty Then
                        Dim myReader As SqlClient.SqlDataReader
                        myReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, SQL, True)
                        Try
                            If myReader.HasRows Then
                                myReader.Read()
                                KayitID = myReader.Item("KayitID")
                                TextEdit6.Text = myReader.Item("UrunAd")
                            End If
                        Finally
                            myReader.Close() : myReader = Nothing
                        End Try
                    Else
                        Dim myReader2 As OleDb.OleDbDataReader
                        myReader2 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, SQL, True)
                        Try
                            If myReader2.HasRows Then
                                myReader2.Read()
                                KayitID = myReader2.Item("KayitID")
                                TextEdit6.Text = myReader2.Item("UrunAd")
                            End If
                        Finally
                            myReader2.Close()
                            myReader2 = Nothing
                        End Try
                    End If
                    ' If no row was read, KayitID is still 0, so the placeholder text is shown and
                    ' the controls that need a record are disabled.
                    If KayitID = 0 Then
                        TextEdit6.Text = "Yeni cari kayıt oluştur"
                        Me.TextEdit6.Enabled = False
                        Me.SimpleButton1.Enabled = False
                    Else
                        KayitListesiAc()
                    End If

                Else
                    ' With an existing record, these two buttons are disabled; the dialog defaults
                    ' to No, and only Yes opens the existing record.
                    SimpleButton6.Enabled = False
                    SimpleButton4.Enabled = False

                    Dim XX = XtraMessageBox.Show("Bu ürün için daha önceden bir fırsat kaydedilmiş: " & TextEdit5.Text & Environment.NewLine & "Güncellemek ister misiniz?", "Daha önce bir fırsat kaydedilmiş ...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If XX = DialogResult.Yes Then
                        FormLauncher.OpenGridWindow(Me, mevcutKayitID, Nothing, String.Empty, Nothing, False, Nothing)
                    End If

                End If

            End With
        Catch ex As Exception : GridHelper.ShowTimedAlert("Yüklerken hata oluştu: " & ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Reloads the list on SimpleButton3; the overload reports its own errors, so this outer Catch
    ''' is rarely reached.
    ''' </summary>
    Private Sub KayitListesiAc(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try

            KayitListesiAc()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub KayitListesiAc()
        Try
            ' Returning early stops any query from running before a [@TKRR] record is known.
            If KayitID = 0 Then Exit Sub

            ' Example: with KayitID 42 and CheckEdit2 unchecked, the query is "... where
            ' OrjinalTanimID=N'42' ORDER BY KayitID DESC", which lists the newest records first;
            ' checking the box adds a filter on the row's IrsaliyeID.
            DataAccess.ControlTypeName = " select * from " & DataAccess.BuildQualifiedPath("dbo", "@TKRR") & " where OrjinalTanimID=N'" & KayitID.ToString() & "' " & _
                IIf(CheckEdit2.Checked, " and IrsaliyeID=N'" & Convert.ToString(irsaliyeRow("IrsaliyeID")).Replace("'", "''") & "' ", String.Empty) & _
                " ORDER BY KayitID DESC "

            GridControl1.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "Fetc by string array.")
            ' These column lookups expect the result set to contain these column names.
            GridView2.Columns("KayitID").Visible = False
            GridView2.Columns("Aciklama").Width = 150
            GridView2.Columns("KayitTuru").Width = 60
            GridView2.Columns("AlanFirmaUnvani").Width = 100
            GridHelper.FormatNumericColumnRight(GridView2, "Miktar") : GridHelper.FormatNumericColumnRight(GridView2, "KalanMiktar")
            GridHelper.FormatNumericColumnRight(GridView2, "NetTutar")
            ' With auto width turned off, BestFitColumns sizes the columns to their content
            ' instead of squeezing them to the grid width.
            GridView2.OptionsView.ColumnAutoWidth = False
            GridView2.BestFitColumns()
        Catch ex As Exception : GridHelper.ShowTimedAlert("Kayıt listesini aktarırken hata oluştu: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            ' An empty cell converts to 0, which is treated as no row being selected.
            Dim IrsaliyeID As Integer = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "KayitID")
            If IrsaliyeID = 0 Then
                XtraMessageBox.Show("Henüz kayıtlı bir kayıt seçmediniz...", "Yetki Kontrol")
                Exit Sub
            End If
            ' Records a status message built from the firm title, the product name and the
            ' selected ID, then refreshes the grid.
            DataAccess2.ExecuteWithStatus("Kullanıcı <<" & TextEdit5.Text & ">> cari kartına ait " & TextEdit7.Text & " koduna sahip fırsat kaydı açtı: '" & IrsaliyeID.ToString() & "' ", 30, True, True, True)
            KayitListesiAc()
        Catch ex As Exception : GridHelper.ShowTimedAlert("Kayıt açılırken hata oluştu: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Only opens when Load found a record.
        If KayitID > 0 Then FormLauncher.OpenLookUpEditGrid(Me, KayitID, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "KayitID")
    End Sub

    Private Sub AraRehberi_Click(sender As Object, e As EventArgs) Handles AraRehberi.Click
        Dim IrsaliyeID As Integer = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "KayitID")
        If IrsaliyeID = 0 Then
            XtraMessageBox.Show("Henüz kayıtlı bir kayıt seçmediniz...", "Yetki Kontrol")
        Else
            ' The grid and its view are passed along with the focused row's KayitID.
            FormLauncher.OpenGridWindow(Me, IrsaliyeID, GridControl1, String.Empty, Nothing, False, GridView2)
        End If
    End Sub

    Private Sub AraKayitListesi_Click(sender As Object, e As EventArgs) Handles AraKayitListesi.Click
        ' Reuses the SimpleButton4 handler, which ignores its sender and event arguments.
        SimpleButton4_Click(Nothing, Nothing)
    End Sub
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Try
            ' An empty OrjinalTanimID stops the handler before any lookup runs.
            If irsaliyeRow("OrjinalTanimID").Length = 0 Then GridHelper.ShowTimedAlert("Birim seçilmemiş!", 10000) : Exit Sub

            ' Finds the [@KAYN] record whose KayitTuru equals the row's OrjinalTanimID; 0 means
            ' none exists.
            Dim PID As Integer = DataAccess2.ExecuteScalarInt(" select KayitID from [@KAYN] where KayitTuru =N'" & Convert.ToString(irsaliyeRow("OrjinalTanimID")).Replace("'", "''") & "';")
            If PID = 0 Then
                GridHelper.ShowTimedAlert("Henüz olay tipleri Random oluşturulmamış!", 10000) : Exit Sub
            Else
                ' The list window is opened before the lines below write into the form returned by
                ' GetRecordEditForm2.
                FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
                ServiceRegistry.GetRecordEditForm2().calismaprogOlayTipi1.EditValue = PID
            End If

            ServiceRegistry.GetRecordEditForm2().calismaprogKonu1.Text = irsaliyeRow("ParaBirimi")
            ServiceRegistry.GetRecordEditForm2().calismaprogAciklama1.Text = irsaliyeRow("IrsaliyeID")
            ' Any exception while filling these fields, such as a date that fails to parse, is
            ' shown by the Catch alert.
            ServiceRegistry.GetRecordEditForm2().calismaprogBitisTarih1.DateTime = AppHelper.ParseIsoDate(irsaliyeRow("ToplamIskontoDeger"))
            ServiceRegistry.GetRecordEditForm2().calismaprogCari1.Text = AppHelper.GetTimeOfDayText()
            ServiceRegistry.GetRecordEditForm2().calismaprogYetkili1.Text = irsaliyeRow("AlanFirmaUnvani")
        Catch ex As Exception : GridHelper.ShowTimedAlert("Açarken hata oluştu:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub AraStokListesi_Click(sender As Object, e As EventArgs) Handles AraStokListesi.Click
        ' Reuses the SimpleButton6 handler, which ignores its arguments.
        SimpleButton6_Click(Nothing, Nothing)
    End Sub
End Class
