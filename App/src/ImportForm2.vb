' Imports an XML file of records into the Materials data inside one database transaction. Browse
' stores the chosen path, and GasesteProduse loads the file and binds its Coduri table to a grid.
' The import button checks a licence condition, the file and the user's consent, then opens a
' connection and a transaction shared by a single command. It walks each row of GridViewMaterial
' and builds a values string from the helper functions at the end of the class. A final prompt
' decides whether that transaction is committed or rolled back.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Public NotInheritable Class ImportForm2
    ''' <summary>
    ''' Stays Nothing until the first confirmed import and is replaced on each later one.
    ''' </summary>
    Private TableSchema As ProcessingState.ColumnLists = Nothing

    Private Sub btBrowse_Click(sender As Object, e As EventArgs) Handles btBrowse.Click
        Try
            OpenFileDialog1.Title = TranslationModule.Translate("Alegeti fisierul ")
            OpenFileDialog1.InitialDirectory = "c: "
            OpenFileDialog1.Filter = "Fisiere XLS(*.XLS)|*.xls"
            OpenFileDialog1.FilterIndex = 2
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                txNumeFisier.Text = OpenFileDialog1.FileName
                ' Runs only when the dialog returns OK, so cancelling leaves the path box and the
                ' grid as they were.
                GasesteProduse()
            End If
        Catch
        Finally
        End Try
    End Sub

    Private Sub GasesteProduse()
        Try
            ' The path box can also be typed into, so an empty path and a missing file are each
            ' caught here before ReadXml sees them.
            If txNumeFisier.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Va trebuie sa indicati calea catre fisierul XML"), TranslationModule.Translate("ATENTIE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not IO.File.Exists(txNumeFisier.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate("Calea catre fisierul XML nu este valida sau fisierul nu exista"), TranslationModule.Translate("ATENTIE"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim MyDataSet As New DataSet
            MyDataSet = New DataSet
            ' ReadSchema applies a schema written inside the file, so the table and column types
            ' come from the file rather than being inferred.
            MyDataSet.ReadXml(txNumeFisier.Text, XmlReadMode.ReadSchema)
            ' Tables returns Nothing when no table of that name exists. The grid then keeps its
            ' previous source.
            If MyDataSet.Tables("Coduri") Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Fisierul XML contine erori ") & txNumeFisier.Text, TranslationModule.Translate("ATENTIE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' A file that fails to parse raises inside ReadXml and ends in the empty Catch
                ' below. No message is shown and the grid is left as it was.
                GridControlForma.DataSource = MyDataSet.Tables("Coduri")
            End If
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the count is below 10 and True at 10 or more, so 9 gives False and 10
    ''' gives True. It also returns True when the query throws. It sets the shared
    ''' DataAccess.ControlTypeName as a side effect.
    ''' </summary>
    Private Function ChecklkWebService() As Boolean
        Try
            DataAccess.ControlTypeName = "KEYMD"
            Dim nn As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If Not nn >= 10 Then
                Return False
            End If
            Return True
        Catch
            Return True
        End Try
    End Function

    Private Sub BtGasesteProduse_Click(sender As Object, e As EventArgs) Handles BtGasesteProduse.Click
        Try
            ' And does not short-circuit in Visual Basic, so ChecklkWebService runs, and sets
            ' ControlTypeName, even when the sentinel does not match. The block stops only when
            ' both sides are True.
            If MainMenuHelper.SentinelValue = 657893 And ChecklkWebService() Then
                XtraMessageBox.Show(TranslationModule.Translate("Nu aveti licenta valabila pentru Webservice!!"), TranslationModule.Translate("ATENTIE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The file is checked again, because the path box may have changed since browsing.
            If Not System.IO.File.Exists(Me.txNumeFisier.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate("Calea catre fisierul XML nu este valida sau fisierul nu exista"), TranslationModule.Translate("ATENTIE"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim Raspuns As DialogResult
            ' Button2 is the default, so pressing Enter answers No. No and Cancel both leave at
            ' the next line.
            Raspuns = XtraMessageBox.Show(
                TranslationModule.Translate("Sigur doriti sa actualizati obiectele dupa modelul selectat?"),
                TranslationModule.Translate("Confirmati"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2)
            If Raspuns <> Windows.Forms.DialogResult.Yes Then Exit Sub
            ' The schema is fetched before the connection opens, so a failure here reaches the
            ' outer Catch with no transaction started.
            TableSchema = DataAccess2.GetTableSchema("P")
            Dim Cmd As String
            Dim nj As Integer
            ' The command is bound to this connection and transaction. Every query below, and each
            ' lookup helper handed lCmd, therefore runs on the same transaction.
            Dim Conn As New OleDbConnection(DataAccess2.ConnectionString)
            Dim lCmd As New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Dim Tran As OleDbTransaction = Conn.BeginTransaction()
            lCmd.Connection = Conn
            lCmd.Transaction = Tran
            ' With no rows, the progress bar is left untouched and control goes straight to the
            ' save prompt.
            If GridViewMaterial.DataRowCount > 0 Then
                ProgressBarControl1.Properties.Step = 1
                ProgressBarControl1.Properties.PercentView = False
                ' Step is 1 and Maximum is the row count, so 40 rows take 40 steps and the bar
                ' ends full.
                ProgressBarControl1.Properties.Maximum = GridViewMaterial.DataRowCount
                ProgressBarControl1.Properties.Minimum = 0
                ProgressBarControl1.EditValue = 0
                Try
                    For nj = 0 To GridViewMaterial.DataRowCount - 1 Step 1
                        ' The row is focused and scrolled into view, and the bar is repainted at
                        ' once. The loop runs on the UI thread without yielding, so the screen
                        ' would not update otherwise.
                        GridViewMaterial.FocusedRowHandle = nj
                        GridViewMaterial.MakeRowVisible(GridViewMaterial.FocusedRowHandle)
                        ProgressBarControl1.PerformStep()
                        ProgressBarControl1.Refresh()
                        LabelControl2.Text = GridViewMaterial.GetRowCellValue(nj, "CodCNP")

                        Dim UM As String = GridViewMaterial.GetRowCellValue(nj, "CategoryName")
                        ' OleDb binds ? placeholders by position, so only the order of parameters
                        ' matters, not the name @NewCod. A Nothing category is sent as an empty
                        ' string.
                        Dim NrW As String = "SELECT  Count (ProductID )  From  New_FEB where NewCod = ? "
                        lCmd.CommandText = NrW
                        ' The parameters are cleared before and after the count, so the lookup
                        ' calls that reuse lCmd start with an empty collection.
                        lCmd.Parameters.Clear()
                        lCmd.Parameters.AddWithValue("@NewCod", If(UM, String.Empty))
                        Dim NrWinMatur As Integer = CInt(lCmd.ExecuteScalar)
                        lCmd.Parameters.Clear()
                        ' A category with no matching New_FEB row skips the row. The bar has
                        ' already stepped, so progress still counts it.
                        If NrWinMatur = 0 Then
                            Continue For
                        End If

                        ' The statement opens with the column list and a first value of today's
                        ' date passed through SwapDayMonthFormat. Each later piece adds one value
                        ' that ends in a comma.
                        Cmd = "INSERT INTO  Materials (ProductID,CodCNP, DenumireCNP, Simbol, productCode, CodCntFinanciar, NumarPag_L1," &
                        "NumarPag_L2, NoAccounts, Pretul, Observatii, ApareInMeniuSolbetor, ExportaInExcel, InSortare, " &
                        "SubModulID, GrupMaterialID,  NomenclatorID, DepartamentID, CoresProdus, ValidAllNOm, Val1, Val2, Val3, Val4, " &
                        "Val5, Val6, Val7, Val8, Val9, Val10, Moneda ,userID,  DataCurenta,  add_at, last_change,  lic_first,   lic_last," &
                        "CodTip_K,         ConturiSintetice,    TimpExecutie,       VitezaReparare, ProcAmortizare, Garantie,  tva)" & vbCrLf &
                        "values (  '" & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & "',"

                        ' Text values are written as N'...' Unicode literals, each passed to
                        ' TruncateWithWarning with its own length limit (12, 200, 255, 20).
                        Cmd = Cmd & "N'" & AppHelper.TruncateWithWarning(CStr(GridViewMaterial.GetRowCellValue(nj, "CategoryName")), 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "',"
                        Cmd = Cmd & "N'" & AppHelper.TruncateWithWarning(CStr(GridViewMaterial.GetRowCellValue(nj, "CodCNP")), 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "',"
                        Cmd = Cmd & "N'" & AppHelper.TruncateWithWarning(CStr(GridViewMaterial.GetRowCellValue(nj, "NewCod")), 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "',"
                        Cmd = Cmd & "N'" & AppHelper.TruncateWithWarning(CStr(GridViewMaterial.GetRowCellValue(nj, "Categoy")), 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "',"

                        ' Each AddParZ call turns the cell text into the result of
                        ' LookupOrInsertId on the named table and field. For example,
                        ' CodCntFinanciar goes against ConturiFinanciare.CodCont with 30. An empty
                        ' cell or a failed lookup gives NULL.
                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "CodCntFinanciar"), lCmd, "ConturiFinanciare", "CodCont", 30)
                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "NumarPag_L1"), lCmd, "PaginiL1", "PaginaL1", 40)
                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "NumarPag_L2"), lCmd, "PaginiL2", "PaginaL2", 50)
                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "No_Accounts"), lCmd, "Conturi", "NoAccounts", 50)

                        ' Every Moneda call here passes True, so an empty cell becomes 0.00.
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Prize"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "visibility"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "ApareInMeniuSOLBETOR"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "InSortare"), True)

                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "Val8"), lCmd, "SubModul", "SubModul", 30)

                        ' Unlike AddParZ, this lookup has no Catch of its own. An exception here
                        ' reaches the loop's Catch and stops the remaining rows.
                        If AppHelper.IsNullOrEmptyValue(GridViewMaterial.GetRowCellValue(nj, "GrupMaterialID")) Then
                            Cmd += "NULL,"
                        Else
                            Cmd = Cmd & DataAccess.LookupOrInsertId(lCmd, "GrupeMateriale", "GrupMaterial", CStr(GridViewMaterial.GetRowCellValue(nj, "GrupMaterialID")), 50) & ","
                        End If

                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "NomenclatorID"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "DepartamentID"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "CoresProdus"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "ValidAllNOm"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Pretul"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "ExportaInExcel"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val5"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val7"), True)

                        Cmd = Cmd & "N'" & AppHelper.TruncateWithWarning(CStr(GridViewMaterial.GetRowCellValue(nj, "Val9")), 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "',"
                        Cmd = Cmd & "N'" & AppHelper.TruncateWithWarning(CStr(GridViewMaterial.GetRowCellValue(nj, "Caracteristici")), 3000, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "',"

                        ' The only TranZ call passes False, so an empty Val1 becomes NULL rather
                        ' than today's date.
                        Cmd = Cmd + TranZ(GridViewMaterial.GetRowCellValue(nj, "Val1"), False)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val2"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val3"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val4"), True)

                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "Val6"), lCmd, "ListaVal6", "Val6", 30)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val10"), True)
                        Cmd = Cmd & "N'" & AppHelper.TruncateWithWarning(CStr(GridViewMaterial.GetRowCellValue(nj, "Val11")), 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "',"
                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "Val12"), lCmd, "ListaVal12", "Val12", 50)

                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val13"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val14"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val15"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val16"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val17"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val18"), True)

                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "Tip"), lCmd, "ListaTip", "Tip", 50)

                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val19"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val20"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val21"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val22"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val23"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val24"), True)

                        Cmd += AddParZ(GridViewMaterial.GetRowCellValue(nj, "Tva"), lCmd, "CoteTva", "CotaTva", 60)

                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val25"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val26"), True)
                        Cmd = Cmd + Moneda(GridViewMaterial.GetRowCellValue(nj, "Val27"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val28"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val29"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val30"), True)
                        Cmd = Cmd + NumberValue(GridViewMaterial.GetRowCellValue(nj, "Val31"), True)
                    Next
                Catch ex As Exception
                    ' Any exception inside the loop ends it. Work already done through the
                    ' transaction stays pending, and the save prompt below still appears.
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ATENTIE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If

            ' This prompt also defaults to No, so only an explicit Yes keeps the work.
            Raspuns = XtraMessageBox.Show(
                TranslationModule.Translate("Doriti ca modificarile care ati efectuat sa fie salvate ?"),
                TranslationModule.Translate("Salvare Modele"),
                MessageBoxButtons.YesNoCancel,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2)

            ' Commit makes permanent everything executed through the transaction, including the
            ' lookups made while the rows were walked.
            If Raspuns = Windows.Forms.DialogResult.Yes Then
                Tran.Commit()
                XtraMessageBox.Show(TranslationModule.Translate("Actualizari produse realizate !"), TranslationModule.Translate("Pachetele alese sunt actualizate cu obiectele este personalizat, avand in vedere specificatiile dvs , care pot fi modificate ulterior din fereastra grid."), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' No, Cancel and closing the box all roll the whole transaction back.
                Tran.Rollback()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ATENTIE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' An empty cell gives "0," when MyField is True and "NULL," otherwise. Any other value is
    ''' passed through NormalizeDecimalPoint and followed by a comma. An exception falls back to the
    ''' empty-cell result.
    ''' </summary>
    Private Function NumberValue(ByVal MyPar As Object, ByVal MyField As Boolean) As Object
        ' IIf evaluates both branches. Both are literals here, and the Object it returns is
        ' converted to String.
        Dim Number_F As String = IIf(MyField = True, "0,", "NULL,")
        Try
            If AppHelper.IsNullOrEmptyValue(MyPar) Then
                Return Number_F
            Else
                Return AppHelper.NormalizeDecimalPoint(MyPar.ToString) & ","
            End If
        Catch
            Return Number_F
        End Try
    End Function

    ''' <summary>
    ''' Works like NumberValue, except that the empty value for True is "0.00,".
    ''' </summary>
    Private Function Moneda(ByVal MyPar As Object, ByVal MyField As Boolean) As Object
        Dim Moneda_F As String = IIf(MyField = True, "0.00,", "NULL,")
        Try
            If AppHelper.IsNullOrEmptyValue(MyPar) Then
                Return Moneda_F
            Else
                Return AppHelper.NormalizeDecimalPoint(MyPar.ToString) & ","
            End If
        Catch
            Return Moneda_F
        End Try
    End Function

    Private Function TranZ(ByVal Par As Object, ByVal Field As Boolean) As Object
        ' IIf evaluates both branches, so GetTodayShortDate and SwapDayMonthFormat run even when
        ' Field is False.
        Dim DateNull_F As String = IIf(Field = True, "'" & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & "',", "NULL,")
        Try
            If AppHelper.IsNullOrEmptyValue(Par) Then
                Return DateNull_F
            Else
                ' The cell's text is passed through Format with yyyy-MM-dd, then through
                ' SwapDayMonthFormat, and wrapped in quotes. If either call throws, the empty-cell
                ' result is used.
                Dim ro_T As String = Format(Par.ToString, "yyyy-MM-dd")
                Return "'" & AppHelper.SwapDayMonthFormat(ro_T) & "',"
            End If
        Catch
            Return DateNull_F
        End Try
    End Function

    ''' <summary>
    ''' C is the lookup table, Fld its field and N the length passed on. An empty value or any
    ''' exception gives "NULL,", so a failed lookup leaves that column NULL instead of stopping the
    ''' row.
    ''' </summary>
    Private Function AddParZ(ByVal rod As Object, ByVal ky As OleDbCommand, ByVal C As String, ByVal Fld As String, ByVal N As Short) As String
        Try
            If AppHelper.IsNullOrEmptyValue(rod) Then
                Return "NULL,"
            Else
                Return DataAccess.LookupOrInsertId(ky, C, Fld, rod.ToString, N) & ","
            End If
        Catch
            Return "NULL,"
        End Try
    End Function

    ''' <summary>
    ''' The form is translated once on load, before the user sees it.
    ''' </summary>
    Private Sub ImportForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Sub

End Class
