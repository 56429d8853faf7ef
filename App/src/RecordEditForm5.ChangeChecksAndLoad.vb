Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports mdbAccess = OleDb


''' <summary>
''' Clasa ce mosteneste clasa "XtraForm".
''' </summary>
Partial Public Class RecordEditForm5
    Inherits XtraForm










    ''' <summary>
    ''' Var publica ce retine daca se efectueaza un import dintr-o factura noua.
    ''' </summary>
    Public InvoiceImportMode As Short


    ''' <summary>
    ''' Functie publica ce returneaza textul pentru obtinerea facturii.
    ''' </summary>
    ''' <param name="invoiceId">Id-ul facturii</param>
    Public Function GetLinkedIds(ByVal invoiceId As Integer) As String


        'Var locala de sistem ce retine datele din baza de date Access.
        Dim oleReader As mdbAccess.OleDbDataReader
        'Var locala de sistem ce retine datele din baza de date Sql Server.
        Dim sqlReader As SqlDataReader


        Try

            'Daca tipul de BD folosit este " Access  ", atunci...
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then Return String.Empty


            'Daca id-ul facturii este gol, atunci...
            If invoiceId = 0 Then Return String.Empty


            'Daca var publica nu este completata, atunci...
            If InvoiceImportMode = 0 Then Return String.Empty

            'Var locala de sistem ce retine ca si text id-urile.
            Dim linkedIds As String = String.Empty

            'Se completeaza query-ul SQL.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142756614) & DataAccess.AppDataFolderName &
                                         CallerVerifier.GetString2(-1142756539) & invoiceId.ToString &
                                         CallerVerifier.GetString2(-1144051193)


            'Daca baza de date folosita este Sql Server, atunci...
            If DataAccess.IsDirty Then


                'Se extrag datele necesare.
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)


                'Se face o bucla pe datele extrase.
                If sqlReader.HasRows Then
                    While sqlReader.Read()

                        'Daca valorile celor doua coloane sunt diferite, atunci...
                        If sqlReader(CallerVerifier.GetString2(-1144126548)) <> sqlReader(CallerVerifier.GetString2(-1144146115)) Then _
                            linkedIds += sqlReader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                    End While
                End If


                'Se inchide si se distruge obiectul.
                sqlReader.Close() : sqlReader = Nothing


                'Daca nu, atunci...
            Else

                'Se extrag datele necesare.
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)


                'Se face o bucla pe datele extrase.
                If oleReader.HasRows Then
                    While oleReader.Read()

                        'Daca valorile celor doua coloane sunt diferite, atunci...
                        If oleReader(CallerVerifier.GetString2(-1144126548)) <> oleReader(CallerVerifier.GetString2(-1144146115)) Then _
                            linkedIds += oleReader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                    End While
                End If


                'Se inchide si se distruge obiectul.
                oleReader.Close() : oleReader = Nothing

            End If


            'Se returneaza text-ul efectiv.
            Return linkedIds


        Catch ex As Exception
            If sqlReader IsNot Nothing Then sqlReader.Close() : sqlReader = Nothing
            If oleReader IsNot Nothing Then oleReader.Close() : oleReader = Nothing
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142756175) & ex.Message.ToString, TranslationModule.Translate("Erori"),
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try

    End Function


    ''' <summary>
    ''' Functie privata ce verifica daca se poate actualiza inreg.
    ''' </summary>
    ''' <param name="selectedActivityId">Id-ul act. selectate</param>
    ''' <param name="newActivityId">Id-ul act. de schimbat</param>
    Private Function ReplaceValue(ByVal selectedActivityId As Integer, ByVal newActivityId As Integer) As Boolean

        Try

            'Daca var nu este initializata, atunci...
            If TableLoader.DetailTable Is Nothing Then Return True

            'Se face o bucla pe randurile tabelului.
            For Each row As DataRow In TableLoader.DetailTable.Rows

                'Daca randul corespunde act. selectate, atunci...
                If row(CallerVerifier.GetString2(-1144312971)) = selectedActivityId Then

                    'Se incepe editarea datatable-ului.
                    row.BeginEdit()

                    'Se completeaza datatable-ul.
                    row(CallerVerifier.GetString2(-1144312971)) = newActivityId

                    'Se termina editarea datatable-ului.
                    row.EndEdit()


                    'Daca nu, atunci...
                ElseIf row(CallerVerifier.GetString2(-1144312971)) = newActivityId Then

                    'Se incepe editarea datatable-ului.
                    row.BeginEdit()

                    'Se completeaza datatable-ul.
                    row(CallerVerifier.GetString2(-1144312971)) = selectedActivityId

                    'Se termina editarea datatable-ului.
                    row.EndEdit()

                End If

            Next


            'Se returneaza "True".
            Return True


        Catch ex As Exception
            'Se returneaza "False".
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Functie privata ce calculeaza cantitatea totala a activitatii.
    ''' </summary>
    ''' <param name="activityId">Id-ul activitatii</param>
    Private Function SumAmountByKey(ByVal activityId As Integer) As Decimal

        Try

            'Var locala de sistem ce retine suma.
            Dim total As Decimal

            'Se face o bucla pe randurile tabelului.
            For Each row As DataRow In TableLoader.DetailTable.Rows

                'Daca randul corespunde activitatii, atunci...
                If row(CallerVerifier.GetString2(-1144312971)) = activityId Then
                    'Se mareste suma.
                    total += row(CallerVerifier.GetString2(-1144234618))
                End If

            Next


            'Se returneaza suma.
            Return total


        Catch ex As Exception
            'Se returneaza suma.
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Functie publica ce returneaza textul pentru obtinerea facturii de stoc.
    ''' </summary>
    ''' <param name="invoiceId">Id-ul facturii</param>
    Public Function GetChangedEntries(ByVal invoiceId As Integer) As String


        'Var locala de sistem ce retine datele din baza de date Access.
        Dim oleReader As mdbAccess.OleDbDataReader
        'Var locala de sistem ce retine datele din baza de date Sql Server.
        Dim sqlReader As SqlDataReader


        Try

            'Daca tipul de BD folosit este " Access  ", atunci...
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then Return String.Empty


            'Daca id-ul facturii este gol si var privata este false, atunci...
            If invoiceId = 0 And _isNewRecord2 = False Then Return String.Empty


            'Daca var publica nu este completata, atunci...
            If InvoiceImportMode = 0 Then Return String.Empty

            'Var locala de sistem ce retine ca si text id-urile.
            Dim changedEntries As String = String.Empty

            'Daca var privata este true, atunci...
            If _isNewRecord2 Then


                'Var locale ce retin id-ul componentei, id-ul activitatii si id-ul facturii.
                Dim componentId, activityId, linkedInvoiceId As Integer
                'Var locala de sistem ce retine cantitatea totala facturata.
                Dim billedQuantity As Decimal


                'Se face o bucla pe gridul facturii.
                For rowIndex = 0 To MainGridView.DataRowCount - 1

                    'Daca id-ul componentei nu este gol, atunci...
                    If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then

                        'Se completeaza id-ul componentei.
                        componentId = MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144315611)))
                        'Se completeaza id-ul activitatii.
                        activityId = MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))
                        'Se completeaza cantitatea facturata.
                        billedQuantity = MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144126548)))


                        'Se completeaza id-ul facturii.
                        linkedInvoiceId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144315160) & componentId &
                                                                       CallerVerifier.GetString2(-1144100262))


                        'Daca id-ul facturii este mai mare ca zero, atunci...
                        If linkedInvoiceId > 0 Then

                            'Daca suma facturata nu este cea din tabel, atunci...
                            If Not billedQuantity = SumAmountByKey(activityId) Then _
                                changedEntries += MainGridView.GetRowCellValue(rowIndex,
                                                                               MainGridView.Columns(CallerVerifier.GetString2(-1144123753))) & CallerVerifier.GetString2(-1144108132)

                        End If

                    End If

                Next


                'Daca nu, atunci...
            Else

                'Se completeaza query-ul SQL.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142756211) &
                                             DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143026183), CallerVerifier.GetString2(-1144099316)) &
                                             CallerVerifier.GetString2(-1142756301) & invoiceId.ToString &
                                             CallerVerifier.GetString2(-1144051193)


                'Daca baza de date folosita este Sql Server, atunci...
                If DataAccess.IsDirty Then


                    'Se extrag datele necesare.
                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)


                    'Se face o bucla pe datele extrase.
                    If sqlReader.HasRows Then
                        While sqlReader.Read()

                            'Daca valorile celor doua coloane sunt diferite, atunci...
                            If sqlReader(CallerVerifier.GetString2(-1144126548)) <> sqlReader(CallerVerifier.GetString2(-1143026146)) Then _
                                changedEntries += sqlReader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                        End While
                    End If


                    'Se inchide si se distruge obiectul.
                    sqlReader.Close() : sqlReader = Nothing


                    'Daca nu, atunci...
                Else

                    'Se extrag datele necesare.
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)


                    'Se face o bucla pe datele extrase.
                    If oleReader.HasRows Then
                        While oleReader.Read()

                            'Daca valorile celor doua coloane sunt diferite, atunci...
                            If oleReader(CallerVerifier.GetString2(-1144126548)) <> oleReader(CallerVerifier.GetString2(-1143026146)) Then _
                                changedEntries += oleReader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                        End While
                    End If


                    'Se inchide si se distruge obiectul.
                    oleReader.Close() : oleReader = Nothing

                End If

            End If


            'Se returneaza text-ul efectiv.
            Return changedEntries


        Catch ex As Exception

            If sqlReader IsNot Nothing Then sqlReader.Close() : sqlReader = Nothing
            If oleReader IsNot Nothing Then oleReader.Close() : oleReader = Nothing

            'Se afiseaza eroarea.
            XtraMessageBox.Show(
                    "Au aparut probleme la returnarea textului pentru obtinerea facturilor refacturate !" & vbNewLine &
                    vbNewLine & "Eroare : " & ex.Message.ToString, TranslationModule.Translate("Erori"),
                    MessageBoxButtons.OK, MessageBoxIcon.Error)

            'Se returneaza un string gol.
            Return String.Empty

        End Try

    End Function


    ''' <summary>
    ''' Functie privata ce verifica daca exista modificari nesalvate.
    ''' </summary>
    Private Function HasPendingChanges() As Boolean

        Try

            'Daca var privata este true, atunci...
            If _isDirty Then Return True


            'Var locala ce retine numarul de linii din grid.
            Dim rowCount As Integer = MainGridView.DataRowCount


            'Se face o bucla pe liniile gridului.
            For rowIndex = 0 To rowCount - 1

                'Se completeaza datatable-ul.
                _currentRow = MainGridView.GetDataRow(rowIndex)

                'Daca valoarea randului a fost editata, atunci...
                If Not _currentRow.RowState = DataRowState.Unchanged Then

                    'Se returneaza "True".
                    Return True

                End If

            Next


            'Daca var privata are elemente, atunci...
            If _pendingItems.Count > 0 Then Return True


            'Se returneaza "False".
            Return False


        Catch ex As Exception
            'Se returneaza "Nothing".
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Procedura privata ce populeaza gridul cu informatii.
    ''' </summary>
    Private Sub LoadData()

        Try

            'Se actualizeaza var.
            _isLoading = True

            'Se sterge lista.
            _pendingItems.Clear()


            Dim filterColumns As String = String.Empty

            Try
                If FormLauncher.ProductCode.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755758)

                If FormLauncher.ProductName.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755794)
                If FormLauncher.SupplierCode.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755782)
                If FormLauncher.SupplierName.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755786)
                If FormLauncher.WarehouseCode.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1143029737)
                If FormLauncher.LocationCode.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755838)
                If FormLauncher.BatchNumber.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755811)
                If FormLauncher.SerialNumber.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755352)
                If FormLauncher.Remarks.Length > 0 Then filterColumns += CallerVerifier.GetString2(-1142755356)
            Catch ex As Exception
            End Try

            'Se completeaza query-ul SQL.
            If DataAccess.IsDirty Then Text12 = CallerVerifier.GetString2(-1142755344) & filterColumns & CallerVerifier.GetString2(-1143028928) _
            Else Text12 = CallerVerifier.GetString2(-1142754910) & filterColumns & CallerVerifier.GetString2(-1143028928)

            Text14 = CallerVerifier.GetString2(-1143957999) & _selectedId.ToString & CallerVerifier.GetString2(-1144100262)

            Text13 = DataAccess.JoinNonEmpty(Text12, Text14, CallerVerifier.GetString2(-1142754372))


            'Se populeaza gridul cu informatii.
            MainGrid.DataSource = DataAccess2.FillDataTable(Text13, CallerVerifier.GetString2(-1144099859))


        Catch ex As Exception
            'Se afiseaza eroarea.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143028028) & ex.Message.ToString, 10000)


        Finally
            'Se apeleaza procedura pentru actualizare.
            RefreshButtons()
            _isLoading = False

        End Try

    End Sub


    ''' <summary>
    ''' Functie privata ce verifica daca exista valori mai mari ca zero in grid.
    ''' </summary>
    Private Function HasPositiveValues() As Boolean

        Try

            'Se face o bucla pe liniile gridului.
            For rowIndex = 0 To MainGridView.DataRowCount - 1

                'Daca valoarea este diferita de « NULL », atunci...
                If Not MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144506837))) _
                       Is DBNull.Value Then

                    'Daca valoarea este mai mare ca zero, atunci...
                    If MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144506837))) > 0 Then
                        'Se returneaza "True".
                        Return True
                    End If

                End If

            Next


            'Se returneaza "False".
            Return False


        Catch ex As Exception
            'Se returneaza "False".
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Procedura privata ce apeleaza procedura potrivita in functie de valorile din grid.
    ''' </summary>
    Private Sub RefreshButtons()

        Try

            'Daca exista valori mai mari ca zero, atunci...
            If HasPositiveValues() Then

                GroupByKeyColumn(Nothing, Nothing)

                'Daca nu, atunci...
            Else

                UngroupKeyColumn(Nothing, Nothing)

            End If


        Catch ex As Exception


        End Try

    End Sub


    ''' <summary>
    ''' Procedura privata ce seteaza repository-ul cu informatii.
    ''' </summary>
    ''' <param name="forceRefresh">Var ce verifica daca se face refreshul la query</param>
    Private Sub ConfigureLookupEditor(ByVal forceRefresh As Boolean)

        Try

            'Daca repository-ul nu are sursa de date sau var e true, atunci...
            If Not GridHelper.HasSearchLookUpDataSource(RepoSearchLookUp1) Or forceRefresh Then


                'Var locale de sistem ce retin partile query-ului SQL.
                Dim sourceName As String = CallerVerifier.GetString2(-1142754406)

                If DataAccess.IsDirty Then sourceName = CallerVerifier.GetString2(-1142754437) & DataAccess.ExportFolderName &
                                                        CallerVerifier.GetString2(-1142754469)

                Dim regionText As String = CallerVerifier.GetString2(-1142754513)
                Dim regionJoin As String = CallerVerifier.GetString2(-1142754548)
                Dim regionFilter As String = String.Empty


                'Daca este selectata o valoare, atunci...
                If GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False) Then

                    regionText = CallerVerifier.GetString2(-1142754264) &
                                 IIf(RegionLookUp2.Text.Length = 0, CallerVerifier.GetString2(-1142754296), RegionLookUp2.Text) &
                                 CallerVerifier.GetString2(-1144186110)
                    regionJoin = CallerVerifier.GetString2(-1142754287)
                    regionFilter = CallerVerifier.GetString2(-1142754017) & RegionLookUp2.EditValue & CallerVerifier.GetString2(-1144219520)

                End If


                'Se completeaza query-ul repository-ului.
                RepoSearchLookUp1.Tag = CallerVerifier.GetString2(-1142409018) &
                    IIf(CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506),
                        CallerVerifier.GetString2(-1143286069) &
                        IIf(DatabaseHelper.ServerType = 1, CallerVerifier.GetString2(-1144249874), CallerVerifier.GetString2(-1144247675)) &
                        CallerVerifier.GetString2(-1143286053),
                        String.Empty) &
                    CallerVerifier.GetString2(-1142753538) &
                    IIf(CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506),
                        CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1145007570)) &
                    CallerVerifier.GetString2(-1142753611) & regionText & CallerVerifier.GetString2(-1144066343) &
                    IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1143014582), CallerVerifier.GetString2(-1143014145)) &
                    CallerVerifier.GetString2(-1143014224) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143014397) &
                    CallerVerifier.GetString2(-1142753644) & sourceName & CallerVerifier.GetString2(-1142753459) &
                    regionJoin & regionFilter & CallerVerifier.GetString2(-1143203302)


                'Se completeaza informatiile din repository.
                GridHelper.BindSearchLookUpFromQuery(RepoSearchLookUp1, RepoSearchLookUp1.View, CStr(RepoSearchLookUp1.Tag),
                                                     CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835),
                                                     String.Empty, True)


                'Se adauga repository-ul la gridul facturii.
                MainGrid.RepositoryItems.Add(RepoSearchLookUp1)


                'Se seteaza.
                MainGridView.Columns(CallerVerifier.GetString2(-1144315611)).ColumnEdit = RepoSearchLookUp1

                'Se seteaza fontul.
                RepoSearchLookUp1.View.Appearance.HeaderPanel.Font = New Font(CallerVerifier.GetString2(-1144102588),
                                                                              CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397))))
                'Se seteaza fontul.
                RepoSearchLookUp1.View.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588),
                                                                      CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397))))

            End If

            'Se seteaza.
            RepoSearchLookUp1.View.OptionsView.ShowAutoFilterRow = True

            'Se seteaza.
            RepoSearchLookUp1.View.OptionsFind.AlwaysVisible = True


        Catch ex As Exception
            'Se afiseaza eroarea.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143013445) & ex.Message.ToString, 10000)

        End Try

    End Sub

End Class
