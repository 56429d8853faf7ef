' Refreshes the edit form after the CategoryLookUp2 selection changes. RefreshRecord reads one row
' for the selected id, from SqlClient when DataAccess.IsDirty is True and from OleDb otherwise,
' and copies its values into the form's flag and number fields. Those fields then decide which
' toolbar items, editors and grid columns are enabled and which defaults are filled in.
' LoadRecordDetails runs last and fills the detail editors from a second query keyed by the same
' id. The Finally block always sets AutoSaveSwitch from Number08 and calls RefreshColumnCaptions,
' including when the method exits early.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout.Utils
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Set from the category row; together with stokAltUrunVar it picks one of the three branches
    ''' that set up CheckBox01 and the price and name editors.
    ''' </summary>
    Private stokVaryantVar As Boolean
    Public stokGrubu As Short
    Public stokAltGrubu As Short
    ''' <summary>
    ''' Public; RefreshRecord saves its previous value before reading the row, and if the row
    ''' changes it, ConfirmAndDelete runs; it also sets whether one grid column can be edited.
    ''' </summary>
    Public Bradezo As Boolean
    Private stokAltUrunVar As Boolean
    Private stokKullaniciVar As Boolean
    ''' <summary>
    ''' A value above zero enables NinthBarButton2 and picks the toolbar state from a fixed list;
    ''' zero lets stokKullaniciVar control that button instead.
    ''' </summary>
    Private stokTuru As Short
    Private stokVaryantId As Boolean
    Public stokSeriVar As Boolean
    ''' <summary>
    ''' Read from the row through an implicit conversion to Byte, so a stored value outside 0 to 255
    ''' throws and ends in RefreshRecord's Catch.
    ''' </summary>
    Public urunTipi As Byte

    ''' <summary>
    ''' Builds the query by placing stokId between two GetString2 fragments and reads only the first
    ''' row through the same provider choice as RefreshRecord; when there are no rows, every editor
    ''' keeps its old value.
    ''' </summary>
    Private Sub LoadRecordDetails(ByVal stokId As Integer)
        Try
            ' The query text is stored in the shared DataAccess.ControlTypeName, which
            ' RefreshRecord also overwrites, so that property holds whichever query ran last.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142772276) & stokId.ToString & CallerVerifier.GetString2(-1144100262)
            If DataAccess.IsDirty = True Then
                Dim sqlReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If sqlReader.HasRows Then
                    '--Bilgiler Dolduruluyor--
                    sqlReader.Read()
                    MainCodeTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143362410))
                    ' Only the five numeric editors go through ParseRoundedDecimal with 4 as its
                    ' second argument; the other columns are assigned as read, so a DBNull reaches
                    ' EditValue unchanged.
                    CodeTextEdit2.EditValue = AppHelper.ParseRoundedDecimal(sqlReader.Item(CallerVerifier.GetString2(-1144227034)), 4)
                    ColorTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143362340))
                    UnitPriceTextEdit.EditValue = AppHelper.ParseRoundedDecimal(sqlReader.Item(CallerVerifier.GetString2(-1143362857)), 4)
                    BarcodeTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143362323))
                    QuantityTextEdit2.EditValue = AppHelper.ParseRoundedDecimal(sqlReader.Item(CallerVerifier.GetString2(-1143362874)), 4)
                    SkuTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143362754))
                    DiscountTextEdit.EditValue = AppHelper.ParseRoundedDecimal(sqlReader.Item(CallerVerifier.GetString2(-1143362827)), 4)
                    ReferenceTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143362737))
                    TaxTextEdit.EditValue = AppHelper.ParseRoundedDecimal(sqlReader.Item(CallerVerifier.GetString2(-1143362844)), 4)
                    RemarksTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143362664))
                    AmountTextEdit.EditValue = AppHelper.ParseRoundedDecimal(sqlReader.Item(CallerVerifier.GetString2(-1143362837)), 4)
                    EmailTextEdit2.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204342))
                    DepthTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204765))
                    ContactTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204314))
                    WidthTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204718))
                    SizeTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204782))
                    HeightTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204735))
                    LengthTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204786))
                    WeightTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1144204688))
                    NoteTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143363004))
                    CommentMemoEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143363291))
                    DetailTextEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143362922))
                    DueDateEdit.EditValue = sqlReader.Item(CallerVerifier.GetString2(-1143363301))
                End If
                sqlReader.Close()
            Else
                ' This OleDb branch repeats the SqlClient assignments one for one, so a column
                ' added to one branch must also be added to the other.
                Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    '--Bilgiler Dolduruluyor--
                    oleReader.Read()
                    MainCodeTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143362410))
                    CodeTextEdit2.EditValue = AppHelper.ParseRoundedDecimal(oleReader.Item(CallerVerifier.GetString2(-1144227034)), 4)
                    ColorTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143362340))
                    UnitPriceTextEdit.EditValue = AppHelper.ParseRoundedDecimal(oleReader.Item(CallerVerifier.GetString2(-1143362857)), 4)
                    BarcodeTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143362323))
                    QuantityTextEdit2.EditValue = AppHelper.ParseRoundedDecimal(oleReader.Item(CallerVerifier.GetString2(-1143362874)), 4)
                    SkuTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143362754))
                    DiscountTextEdit.EditValue = AppHelper.ParseRoundedDecimal(oleReader.Item(CallerVerifier.GetString2(-1143362827)), 4)
                    ReferenceTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143362737))
                    TaxTextEdit.EditValue = AppHelper.ParseRoundedDecimal(oleReader.Item(CallerVerifier.GetString2(-1143362844)), 4)
                    RemarksTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143362664))
                    AmountTextEdit.EditValue = AppHelper.ParseRoundedDecimal(oleReader.Item(CallerVerifier.GetString2(-1143362837)), 4)
                    EmailTextEdit2.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204342))
                    DepthTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204765))
                    ContactTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204314))
                    WidthTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204718))
                    SizeTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204782))
                    HeightTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204735))
                    LengthTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204786))
                    WeightTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1144204688))
                    NoteTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143363004))
                    CommentMemoEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143363291))
                    DetailTextEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143362922))
                    DueDateEdit.EditValue = oleReader.Item(CallerVerifier.GetString2(-1143363301))
                End If
                oleReader.Close()
            End If
        Catch ex As Exception
            ' Any failure, including a missing column name, is shown as a timed alert; editors
            ' filled before the failing line keep their new values.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142772478) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the selected category to the form: it loads its settings row, configures controls
    ''' from the flags, sets defaults, then loads the detail editors.
    ''' </summary>
    Private Sub RefreshRecord()
        Dim sqlReader As SqlDataReader = Nothing
        Dim oleReader As OleDbDataReader = Nothing
        Try
            ' Number03 keeps the previous default product before Number02 is reset; the product
            ' lookup logic below compares against it to tell whether the user changed the product.
            Number03 = Number02
            Number02 = 0
            PriceTextEdit.EditValue = String.Empty
            NameTextEdit2.EditValue = String.Empty
            ' Resetting Number08 here means the Finally block hides AutoSaveSwitch unless the new
            ' row sets a nonzero value.
            Number08 = 0
            ' Without a valid category the Else branch clears the category-dependent state instead
            ' of querying.
            If GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) = True Then

                ' Assembled from GetString2 fragments and ten BuildQualifiedPath calls; the
                ' category id passes through CInt, so only an integer's text is inserted.
                _query = CallerVerifier.GetString2(-1144295917) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295550) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143015841) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015881), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143015929) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015446), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143015440) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015514), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143430336) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144293607) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144293151) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144832919) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832846), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142772450) &
                               DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144016202), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142771993) &
                               CInt(CategoryLookUp2.EditValue).ToString & CallerVerifier.GetString2(-1144100262)

                Dim varsayilanDeger As Integer
                Dim urunAciklamasi As String 'Ürün Açıklaması
                Dim anahtarKelimeler As String 'Anahtar Kelimeler
                Dim baskiAyari As String
                ' Snapshot of Bradezo taken before the row overwrites it, used later to detect a
                ' change.
                Dim newValueeee As Boolean = Bradezo

                If DataAccess.IsDirty = True Then
                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _query, True)
                    If sqlReader.HasRows Then
                        sqlReader.Read()
                        ' These are implicit conversions, so a DBNull or an out-of-range value
                        ' throws; the outer Catch then closes the reader and shows an alert, and
                        ' Finally still runs.
                        stokGrubu = sqlReader.Item(CallerVerifier.GetString2(-1144858664))
                        CardId = sqlReader.Item(CallerVerifier.GetString2(-1143015324))
                        stokVaryantVar = sqlReader.Item(CallerVerifier.GetString2(-1144901792))
                        stokTuru = sqlReader.Item(CallerVerifier.GetString2(-1143015307))
                        stokVaryantId = sqlReader.Item(CallerVerifier.GetString2(-1143015355))
                        Number07 = sqlReader.Item(CallerVerifier.GetString2(-1143015378))
                        stokKullaniciVar = sqlReader.Item(CallerVerifier.GetString2(-1144374668))
                        stokSeriVar = sqlReader.Item(CallerVerifier.GetString2(-1144901818))
                        stokAltUrunVar = sqlReader.Item(CallerVerifier.GetString2(-1144901846))

                        ' Number08 comes from a second column only when this first one is nonzero;
                        ' for example 0 leaves Number08 at 0 and hides the switch, while 1 with 5
                        ' in the second column gives 5 and a visible, checked switch.
                        If sqlReader.Item(CallerVerifier.GetString2(-1143014935)) = 0 Then
                            Number08 = 0
                        Else
                            Number08 = sqlReader.Item(CallerVerifier.GetString2(-1143014928))
                        End If

                        Code04 = sqlReader.Item(CallerVerifier.GetString2(-1143374229))
                        Code05 = sqlReader.Item(CallerVerifier.GetString2(-1143342245))
                        urunTipi = sqlReader.Item(CallerVerifier.GetString2(-1144295311))
                        Bradezo = sqlReader.Item(CallerVerifier.GetString2(-1143014975))

                        Number02 = sqlReader.Item(CallerVerifier.GetString2(-1143015376))
                        varsayilanDeger = sqlReader.Item(CallerVerifier.GetString2(-1143015418))
                        urunAciklamasi = sqlReader.Item(CallerVerifier.GetString2(-1144295346))
                        anahtarKelimeler = sqlReader.Item(CallerVerifier.GetString2(-1144832993))

                        baskiAyari = sqlReader.Item(CallerVerifier.GetString2(-1143014960))

                        Number22 = sqlReader.Item(CallerVerifier.GetString2(-1142974386))
                    Else
                        ' With no row the user is warned and the method exits; Finally still
                        ' updates the switch and captions, but none of the control setup below
                        ' runs.
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142772051)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        sqlReader.Close()
                        Exit Sub
                    End If
                    sqlReader.Close()
                    ' Setting it to Nothing keeps the Catch block from closing this reader a
                    ' second time.
                    sqlReader = Nothing

                Else
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _query, True)
                    If oleReader.HasRows Then
                        '--Bilgiler Dolduruluyor--
                        oleReader.Read()
                        stokGrubu = oleReader.Item(CallerVerifier.GetString2(-1144858664))
                        CardId = oleReader.Item(CallerVerifier.GetString2(-1143015324))
                        stokVaryantVar = oleReader.Item(CallerVerifier.GetString2(-1144901792))
                        stokTuru = oleReader.Item(CallerVerifier.GetString2(-1143015307))
                        stokVaryantId = oleReader.Item(CallerVerifier.GetString2(-1143015355))
                        Number07 = oleReader.Item(CallerVerifier.GetString2(-1143015378))
                        stokKullaniciVar = oleReader.Item(CallerVerifier.GetString2(-1144374668))
                        stokSeriVar = oleReader.Item(CallerVerifier.GetString2(-1144901818))
                        stokAltUrunVar = oleReader.Item(CallerVerifier.GetString2(-1144901846))

                        If oleReader.Item(CallerVerifier.GetString2(-1143014935)) = 0 Then
                            Number08 = 0
                        Else
                            Number08 = oleReader.Item(CallerVerifier.GetString2(-1143014928))
                        End If

                        Code04 = oleReader.Item(CallerVerifier.GetString2(-1143374229))
                        Code05 = oleReader.Item(CallerVerifier.GetString2(-1143342245))
                        urunTipi = oleReader.Item(CallerVerifier.GetString2(-1144295311))
                        Bradezo = oleReader.Item(CallerVerifier.GetString2(-1143014975))

                        Number02 = oleReader.Item(CallerVerifier.GetString2(-1143015376))
                        varsayilanDeger = oleReader.Item(CallerVerifier.GetString2(-1143015418))
                        urunAciklamasi = oleReader.Item(CallerVerifier.GetString2(-1144295346))
                        anahtarKelimeler = oleReader.Item(CallerVerifier.GetString2(-1144832993))

                        baskiAyari = oleReader.Item(CallerVerifier.GetString2(-1143014960))

                        Number22 = oleReader.Item(CallerVerifier.GetString2(-1142974386))

                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142772051)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        oleReader.Close()
                        Exit Sub
                    End If
                    oleReader.Close()
                    oleReader = Nothing

                End If

                ' A failure while loading the print settings is ignored so the rest of the refresh
                ' still runs.
                Try
                    InvoiceModels.LoadPrintSettings(baskiAyari)
                Catch

                End Try

                UpdateDocumentName()

                ' Filled by a separate scalar query keyed by the same category id.
                LookupEditor01.EditValue = DataAccess2.ExecuteScalarNullable(CallerVerifier.GetString2(-1142772138) & CInt(CategoryLookUp2.EditValue).ToString & CallerVerifier.GetString2(-1144100262))

                RecalculateAmounts()

                ' Runs only when the new row changed Bradezo compared with the snapshot.
                If newValueeee <> Bradezo Then
                    ConfirmAndDelete()
                End If

                ItemsGridView.Columns(CallerVerifier.GetString2(-1144746504)).OptionsColumn.AllowEdit = Bradezo

                ' For example stokTuru 11 is in the list and enables the toolbar, while 2 disables
                ' it; a value of zero or less zeroes Number07 and enables the toolbar.
                If stokTuru > 0 Then 'Eğer Seçmiş olduğumuz ürün bir stok ürünü ise
                    Dim barkodsoncift As Integer() = {1, 10, 11, 12, 13}
                    If barkodsoncift.Contains(stokTuru) Then
                        SetToolbarEnabled(True)
                    Else
                        SetToolbarEnabled(False)
                    End If

                    NinthBarButton2.Enabled = True
                    ' The region default from the row is applied only outside loading; zero or
                    ' less clears the lookup to DBNull.
                    If _isLoading = False Then
                        If varsayilanDeger > 0 Then
                            RegionLookUp.EditValue = varsayilanDeger
                        Else
                            RegionLookUp.EditValue = DBNull.Value
                        End If
                    End If

                Else
                    Number07 = 0
                    SetToolbarEnabled(True)

                End If

                ' A negative stokTuru matches neither this check nor the branch above, so
                ' NinthBarButton2 keeps its previous state.
                If stokTuru = 0 Then
                    NinthBarButton2.Enabled = stokKullaniciVar
                End If

                ' The variant-only case sets the checkbox and numbering, the sub-product case
                ' locks price and name, and every other case loads them from two scalar queries.
                If stokVaryantVar = True And stokAltUrunVar = False Then
                    If _isNewRecord2 = True Then
                        ' New records take the checkbox state from the settings key with False as
                        ' the default; existing records always start unchecked.
                        CheckBox01.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142464726), False)
                    Else
                        CheckBox01.Checked = False
                    End If
                    SyncTargetEnabled(Nothing, Nothing)
                    ApplyNumbering(False)
                ElseIf stokAltUrunVar = True Then
                    PriceTextEdit.Enabled = False
                    NameTextEdit2.Enabled = False
                Else
                    CheckBox01.Checked = False
                    SyncTargetEnabled(Nothing, Nothing)
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143059073) & CInt(CategoryLookUp2.EditValue).ToString & CallerVerifier.GetString2(-1144100262)
                    ' A scalar result of 0 falls back to the category id itself; for example,
                    ' category 42 with no result gives Number06 = 42.
                    Number06 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If Number06 = 0 Then
                        Number06 = CInt(CategoryLookUp2.EditValue)
                    End If
                    PriceTextEdit.Enabled = True
                    NameTextEdit2.Enabled = True
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142771731) & CInt(CategoryLookUp2.EditValue).ToString & CallerVerifier.GetString2(-1144100262)
                    PriceTextEdit.EditValue = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                End If

                ' The product and memo defaults below are skipped while the form is loading, so
                ' loaded values are not overwritten.
                If _isLoading = False Then

                    If _isNewRecord2 = True Then
                        ' On the first selection the product lookup simply takes the new default
                        ' Number02, or DBNull when it is not positive.
                        If Number03 = 0 Then
                            If Number02 > 0 Then
                                ProductSearchLookUp.EditValue = Number02
                            Else
                                ProductSearchLookUp.EditValue = DBNull.Value
                            End If
                        Else

                            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) = True Then
                                ' If the lookup still holds the previous default, it is replaced;
                                ' for example, previous default 7, new default 9 and lookup 7
                                ' gives 9, while lookup 12 stays 12 and Number03 becomes 12.
                                If Number03 = ProductSearchLookUp.EditValue Then
                                    If Number02 > 0 Then
                                        ProductSearchLookUp.EditValue = Number02
                                    Else
                                        ProductSearchLookUp.EditValue = DBNull.Value
                                    End If
                                Else
                                    Number03 = ProductSearchLookUp.EditValue

                                End If
                            Else
                                ' An invalid lookup is given the new default only when it is
                                ' positive; otherwise it stays as it is.
                                If Number02 > 0 Then
                                    ProductSearchLookUp.EditValue = Number02
                                End If

                            End If

                        End If
                    End If

                    ' The memo is overwritten only by a non-empty description, so an empty one
                    ' keeps whatever text is already there.
                    If urunAciklamasi.Length > 0 Then
                        MemoEditor01.EditValue = urunAciklamasi
                    End If

                    ' Called after the product lookup is settled, because it checks that lookup
                    ' when choosing the region.
                    ApplyDefaultValues()

                End If

                LoadColumns()

                ' The tooltip shows the keywords read from the row under a translated title.
                CategoryLookUp2.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), anahtarKelimeler, String.Empty, False)

                ' Detail editors are filled last, from a query keyed by the same category id.
                LoadRecordDetails(CInt(CategoryLookUp2.EditValue))

            Else
                ' No valid category: the row-derived state is reset, so Finally hides
                ' AutoSaveSwitch because Number08 is 0.
                urunTipi = 0
                DocumentName = String.Empty
                CardId = 0
                NinthBarButton2.Enabled = False
                stokKullaniciVar = False
                stokSeriVar = False
                Number08 = 0
                Code04 = 0
                Code05 = 0
                LookupEditor01.EditValue = DBNull.Value
                ProductSearchLookUp.EditValue = DBNull.Value
                CategoryLookUp2.SuperTip = Nothing

                ClearInputs2()

            End If
        Catch ex As Exception
            ' Either reader may still be open if the exception came between its query and its
            ' Close.
            If sqlReader IsNot Nothing Then sqlReader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early exit when no row is found.
            If Number08 = 0 Then
                AutoSaveSwitch.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                AutoSaveSwitch.Checked = False
            Else
                AutoSaveSwitch.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                AutoSaveSwitch.Checked = True
            End If
            RefreshColumnCaptions()
        End Try

    End Sub

    ''' <summary>
    ''' Picks the RegionLookUp default, product-level Number17 first and category-level Number22
    ''' second, and only when FifthBarButton is enabled and the form is not loading; any error is
    ''' ignored. For example, with a valid product, Number17 0, Number22 4 and the lookup enabled,
    ''' the first step sets DBNull and the second sets 4. If the lookup is disabled, both steps
    ''' leave DBNull.
    ''' </summary>
    Private Sub ApplyDefaultValues()
        Try
            If FifthBarButton.Enabled = False Then Exit Sub

            If _isLoading = False Then
                ' With an invalid product lookup this step leaves the region untouched, so an
                ' existing region value also skips the category step.
                If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) = True Then
                    If Number17 > 0 And RegionLookUp.Enabled = True Then
                        RegionLookUp.EditValue = Number17
                    Else
                        RegionLookUp.EditValue = DBNull.Value
                    End If
                End If
                If RegionLookUp.EditValue Is DBNull.Value Then
                    If GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) = True Then
                        If Number22 > 0 And RegionLookUp.Enabled = True Then
                            RegionLookUp.EditValue = Number22
                        Else
                            RegionLookUp.EditValue = DBNull.Value
                        End If
                    End If
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The second column's caption is always the first caption plus a fixed suffix, so both change
    ''' together; a missing column is ignored.
    ''' </summary>
    Private Sub RefreshColumnCaptions()
        Try
            Dim yeni As String = ResolveCaption()
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)).Caption = yeni
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)).Caption = ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)).Caption & CallerVerifier.GetString2(-1143014734)
        Catch

        End Try

    End Sub

End Class
