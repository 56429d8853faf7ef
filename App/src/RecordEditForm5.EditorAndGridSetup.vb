' Configures the editors and column layout of MainGridView for this form. ConfigureEditors builds
' lookup repository items from query text kept in each item's Tag, binds them through GridHelper,
' and attaches them and fixed-precision text editors to named columns; the FormLauncher flags
' decide whether each price column gets the shared calc editor or a text editor. ApplyGridLayout
' sets fonts, calls AddCalculatedColumns, then sets widths, decimal formats and edit rights, and
' ends by handing the saved "KolonGenislikleri" setting to GridHelper.FixColumns. Every column
' named here must already exist in MainGridView, and the calculated columns must be added before
' the layout refers to them. Each method catches its own exceptions and shows them as a 10-second
' timed alert, so a failure stops only the rest of that method.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set to True only in ApplyGridLayout, when WarehouseCode starts with "vites2" and
    ''' Kilometre_Kodu is moved next to AlisFiyati; this file never resets it.
    ''' </summary>
    Dim ColumnMoved As Boolean


    ''' <summary>
    ''' ConfigureLookupEditor always runs, but all later steps run only while RepoLookUp1 has no
    ''' lookup data source yet. A second call therefore adds no repository items and reassigns no
    ''' column editors.
    ''' </summary>
    Private Sub ConfigureEditors()
        Try
            ConfigureLookupEditor(False)
            If Not GridHelper.HasLookUpDataSource(RepoLookUp1) Then
                ' Each lookup keeps its query text in Tag, and that same Tag value is what gets
                ' passed to BindRepositoryLookUpFromFile.
                RepoLookUp1.Tag = "select c.MarkaAdi " & DataAccess.FormatLabelText(" from Marka c ", "", False) & " order by c.MarkaAdi "
                GridHelper.BindRepositoryLookUpFromFile(RepoLookUp1, RepoLookUp1.Tag, "KayitSilme", "Marka", "", False, 14)
                MainGrid.RepositoryItems.Add(RepoLookUp1)
                MainGridView.Columns("MarkaAdi").ColumnEdit = RepoLookUp1

                RepoLookUp4.Tag = "select c.ModelAdi " & DataAccess.FormatLabelText(" from Model c ", "", False) & " order by c.ModelAdi "
                GridHelper.BindRepositoryLookUpFromFile(RepoLookUp4, RepoLookUp4.Tag, "KayitSilme", "Model", "", False, 14)
                MainGrid.RepositoryItems.Add(RepoLookUp4)
                MainGridView.Columns("ModelAdi").ColumnEdit = RepoLookUp4

                ' The Motor_Hacmi lookup is set up only when LocationCode is non-empty;
                ' LocationCode serves as both the table name and the TagAdi value.
                If FormLauncher.LocationCode.Length > 0 Then
                    ' With filters active, unsaved changes, and neither Flag30 nor
                    ' SuppressNextCellChange set, the query drops the TagAdi restriction and
                    ' passes "c.AktifMi=1" as a separate filter argument. Otherwise the active and
                    ' TagAdi conditions are written into the query itself.
                    If FormLauncher.ActiveFilterCount > 0 And DataAccess.IsDirty And Not (Flag30 Or SuppressNextCellChange) Then
                        RepoLookUp2.Tag = " select c.TagDegeri from " & FormLauncher.LocationCode & " c order by c.TagDegeri"
                        GridHelper.BindRepositoryLookUpFromFile(RepoLookUp2, RepoLookUp2.Tag, "KayitSilme", FormLauncher.LocationCode, "c.AktifMi=1", False, 14)
                    Else
                        RepoLookUp2.Tag = "select c.TagDegeri from " & FormLauncher.LocationCode & " c" & DataAccess.FormatLabelText(" where c.AktifMi=1 ", "", False) & " and c.TagAdi='" & FormLauncher.LocationCode & "' order by c.TagDegeri"
                        GridHelper.BindRepositoryLookUpFromFile(RepoLookUp2, RepoLookUp2.Tag, "KayitSilme", FormLauncher.LocationCode, "", False, 14)
                    End If
                    MainGrid.RepositoryItems.Add(RepoLookUp2)
                    MainGridView.Columns("Motor_Hacmi").ColumnEdit = RepoLookUp2
                End If

                ' Same pattern for Motor_Gucu, keyed on BatchNumber, with the active and TagAdi
                ' conditions always in the query.
                If FormLauncher.BatchNumber.Length > 0 Then
                    RepoLookUp3.Tag = "select c.TagDegeri from " & FormLauncher.BatchNumber & " c " & DataAccess.FormatLabelText(" where c.AktifMi=1 ", "", False) & " and c.TagAdi='" & FormLauncher.BatchNumber & "' order by c.TagDegeri"
                    GridHelper.BindRepositoryLookUpFromFile(RepoLookUp3, RepoLookUp3.Tag, "KayitSilme", FormLauncher.BatchNumber, "", False, 14)
                    MainGrid.RepositoryItems.Add(RepoLookUp3)
                    MainGridView.Columns("Motor_Gucu").ColumnEdit = RepoLookUp3
                End If

                ' Each text editor gets the same value for both precision arguments. RepoTextEdit1
                ' uses UnitPrecision, RepoTextEdit3 QuantityPrecision, RepoTextEdit2
                ' ColorSchemeIndex, and RepoTextEdit4 a fixed 2. These match the display decimals
                ' ApplyGridLayout gives the same columns, so change both together.
                RepoTextEdit1 = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
                MainGrid.RepositoryItems.Add(RepoTextEdit1)

                RepoTextEdit3 = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
                MainGrid.RepositoryItems.Add(RepoTextEdit3)

                RepoTextEdit2 = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
                MainGrid.RepositoryItems.Add(RepoTextEdit2)

                RepoTextEdit4 = GridHelper.CreatePrecisionTextEdit(2, 2)
                MainGrid.RepositoryItems.Add(RepoTextEdit4)
                MainGridView.Columns("CariKod_ABCD").ColumnEdit = RepoTextEdit4
                MainGridView.Columns("Fiyat_Girisi").ColumnEdit = RepoTextEdit2
                MainGridView.Columns("KayitTarihi").ColumnEdit = RepoTextEdit2

                ' Kilometre_Kodu is handled only when WarehouseCode is non-empty, the same
                ' condition ApplyGridLayout uses for it.
                If FormLauncher.WarehouseCode.Length > 0 Then
                    MainGridView.Columns("Kilometre_Kodu").ColumnEdit = RepoTextEdit4
                End If

                ' DefaultBackgroundPath is used as both the table and the TagAdi value, while the
                ' binding call names "Vites".
                RepoLookUp5.Tag = " select c.TagDegeri from " & DataAccess.DefaultBackgroundPath & " c where c.TagAdi='" & DataAccess.DefaultBackgroundPath & "'" & DataAccess.FormatLabelText(" and c.AktifMi=1 ", "", False) & " order by c.TagDegeri"
                GridHelper.BindRepositoryLookUpFromFile(RepoLookUp5, RepoLookUp5.Tag, "KayitSilme", "Vites", "", False, 14)
                MainGrid.RepositoryItems.Add(RepoLookUp5)
                MainGridView.Columns("Vites").ColumnEdit = RepoLookUp5

                ' Unlike the other lookups, FormatLabelText receives the "c" alias here, and
                ' "AktifMi=1" is also passed to the binding call as a filter.
                RepoLookUp6.Tag = "select c.TagDegeri from " & DataAccess.LastOpenedName & " c" & DataAccess.FormatLabelText(" where c.AktifMi=1 ", "c", False) & " order by c.TagDegeri"
                GridHelper.BindRepositoryLookUpFromFile(RepoLookUp6, RepoLookUp6.Tag, "KayitSilme", "Stok_Alan_Sube", "AktifMi=1", False, 14)
                MainGrid.RepositoryItems.Add(RepoLookUp6)
                MainGridView.Columns("Alan_Sube").ColumnEdit = RepoLookUp6

                MainGrid.RepositoryItems.Add(RepoMemoEdit1)
                ' Restores the checkbox from the StokGruplandir setting (default False).
                ' ToggleEditorColumns is then called directly with Nothing for sender and args, to
                ' apply that state without a user event.
                SecondCheckEdit.Checked = DataAccess.SettingsKey.GetValue("StokGruplandir", False)
                ToggleEditorColumns(Nothing, Nothing)
                ' Each price column gets RepoCalcEdit1 when its flag is set, or else a precision
                ' text editor. For example, with IsPosted False and IsApproved True, AlisFiyati
                ' uses RepoTextEdit1 (UnitPrecision decimals), while SatisFiyati1 and SatisFiyati2
                ' both share RepoCalcEdit1.
                If FormLauncher.IsPosted Then
                    MainGrid.RepositoryItems.Add(RepoCalcEdit1)
                    MainGridView.Columns("AlisFiyati").ColumnEdit = RepoCalcEdit1
                Else
                    MainGridView.Columns("AlisFiyati").ColumnEdit = RepoTextEdit1
                End If
                If FormLauncher.IsApproved Then
                    MainGrid.RepositoryItems.Add(RepoCalcEdit1)
                    MainGridView.Columns("SatisFiyati1").ColumnEdit = RepoCalcEdit1
                    MainGrid.RepositoryItems.Add(RepoCalcEdit1)
                    MainGridView.Columns("SatisFiyati2").ColumnEdit = RepoCalcEdit1
                Else
                    MainGridView.Columns("SatisFiyati1").ColumnEdit = RepoTextEdit3
                    MainGridView.Columns("SatisFiyati2").ColumnEdit = RepoTextEdit3
                End If
                If FormLauncher.IsCancelled Then
                    MainGrid.RepositoryItems.Add(RepoCalcEdit1)
                    MainGridView.Columns("SatisFiyati3").ColumnEdit = RepoCalcEdit1
                Else
                    MainGridView.Columns("SatisFiyati3").ColumnEdit = RepoTextEdit2
                End If
                If FormLauncher.IsPrinted Then
                    MainGrid.RepositoryItems.Add(RepoCalcEdit1)
                    MainGridView.Columns("SatisFiyati4").ColumnEdit = RepoCalcEdit1
                Else
                    MainGridView.Columns("SatisFiyati4").ColumnEdit = RepoTextEdit2
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as a missing column name returning Nothing, skips the remaining
            ' assignments and is shown for 10000 ms.
            GridHelper.ShowTimedAlert("Hata oluştu : " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Adds four unbound columns. Only StokKodu_ is checked for presence, so the other three are
    ''' assumed to exist whenever it does, and repeat calls return at once.
    ''' </summary>
    Private Sub AddCalculatedColumns()
        Try
            If MainGridView.Columns("StokKodu_") IsNot Nothing Then Exit Sub
            Dim davG As DevExpress.XtraGrid.Columns.GridColumn
            davG = New DevExpress.XtraGrid.Columns.GridColumn
            davG.FieldName = "StokKodu_"
            davG.Caption = " Stok Kodu_"
            davG.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            davG.UnboundExpression = "'..........'"
            davG.OptionsColumn.AllowEdit = False
            davG.DisplayFormat.FormatType = FormatType.Numeric
            ' The numeric format takes its decimals from ColorSchemeIndex; for example, 2 gives
            ' the format string "n2".
            davG.DisplayFormat.FormatString = "n" & FormLauncher.ColorSchemeIndex.ToString
            davG.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ' VisibleIndex 8 places this column ninth among the visible columns, shifting later
            ' ones right.
            davG.VisibleIndex = 8
            MainGridView.Columns.Add(davG)

            ' PazarlamaCariAdi mirrors AltDepoAdi and is excluded from the customization form.
            ' ApplyGridLayout later hides it through GridHelper, so the high VisibleIndex matters
            ' only if it is shown again.
            davG = New DevExpress.XtraGrid.Columns.GridColumn
            davG.FieldName = "PazarlamaCariAdi"
            davG.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            davG.UnboundExpression = "AltDepoAdi"
            davG.OptionsColumn.AllowEdit = False
            davG.VisibleIndex = 100
            davG.OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns.Add(davG)
            MainGridView.Columns("PazarlamaCariAdi").OptionsColumn.AllowEdit = False
            MainGridView.Columns("PazarlamaCariAdi").AppearanceCell.BackColor = Color.LemonChiffon
            MainGridView.Columns("PazarlamaCariAdi").Caption = "Stok Sahibi"

            davG = New DevExpress.XtraGrid.Columns.GridColumn
            davG.FieldName = "PazarlamaKodu_"
            davG.Caption = "Stok Sahibi Kodu"
            davG.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            davG.UnboundExpression = "AltDepoKodu_"
            davG.OptionsColumn.AllowEdit = True
            ' Placed just after Fiyat_Girisi; if Fiyat_Girisi sits at index 5, this column lands
            ' at 6. Fiyat_Girisi must exist, or the lookup yields Nothing and the catch ends the
            ' method.
            davG.VisibleIndex = MainGridView.Columns("Fiyat_Girisi").VisibleIndex + 1
            davG.OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns.Add(davG)
            ' Shares RepoTextEdit2, and so the ColorSchemeIndex precision, with Fiyat_Girisi and
            ' KayitTarihi.
            MainGridView.Columns("PazarlamaKodu_").ColumnEdit = RepoTextEdit2

            davG = New DevExpress.XtraGrid.Columns.GridColumn
            davG.FieldName = "SubeKodu_"
            davG.Caption = "Kayıt Şubesi"
            davG.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            ' SubeKodu_ takes the first five characters of PazarlamaKodu_, so PazarlamaKodu_ must
            ' be added before this column.
            davG.UnboundExpression = "Left(PazarlamaKodu_,5)"
            davG.OptionsColumn.AllowEdit = True
            ' Placed just after KayitTarihi, using the same offset rule as PazarlamaKodu_.
            davG.VisibleIndex = MainGridView.Columns("KayitTarihi").VisibleIndex + 1
            davG.OptionsColumn.ShowInCustomizationForm = False
            MainGridView.Columns.Add(davG)
            MainGridView.Columns("SubeKodu_").ColumnEdit = RepoTextEdit2
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hata oluştu : " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Applies fonts, calculated columns, widths, decimal formats and saved column settings, all to
    ''' MainGridView.
    ''' </summary>
    Private Sub ApplyGridLayout(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Header and row font sizes come from the Boyut6 and Boyut7 settings, each defaulting
            ' to "10".
            MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Trebuchet MS", DataAccess.SettingsKey.GetValue("Boyut6", "10"))
            MainGridView.Appearance.Row.Font = New System.Drawing.Font("Trebuchet MS", DataAccess.SettingsKey.GetValue("Boyut7", "10"))
            ' Must run before the width and format steps, which refer to StokKodu_,
            ' PazarlamaKodu_, SubeKodu_ and PazarlamaCariAdi. Without those columns, Columns(...)
            ' returns Nothing and the rest of the layout is skipped by the catch.
            AddCalculatedColumns()
            MainGridView.Columns("KayitSilme").Width = 50
            MainGridView.Columns("KayitSilme").OptionsColumn.AllowEdit = False
            MainGridView.Columns("KayitSilme").Visible = False
            ' These columns are hidden through GridHelper, while KayitSilme above is hidden
            ' directly and also made read-only.
            GridHelper.HideGridColumn(MainGridView, "Minimum")
            GridHelper.HideGridColumn(MainGridView, "Bakiye")
            GridHelper.HideGridColumn(MainGridView, "PazarlamaCariAdi")
            GridHelper.HideGridColumn(MainGridView, "StokOzellikleri_")

            MainGridView.Columns("Bakiye").OptionsColumn.AllowEdit = False
            MainGridView.Columns("Model").Width = 80
            MainGridView.Columns("Serino").Width = 230
            MainGridView.Columns("Lot_No").Width = 80
            MainGridView.Columns("MarkaAdi").Width = 60
            MainGridView.Columns("AlisFiyati").Width = 55
            MainGridView.Columns("SatisFiyati1").Width = 60
            MainGridView.Columns("SatisFiyati2").Width = 60
            MainGridView.Columns("SatisFiyati3").Width = 70
            MainGridView.Columns("CariKod_ABCD").Width = 50
            MainGridView.Columns("Fiyat_Girisi").Width = 60
            MainGridView.Columns("PazarlamaKodu_").Width = 60
            MainGridView.Columns("StokKodu_").Width = 70
            MainGridView.Columns("Yil").Width = 40
            MainGridView.Columns("YuruluktekiURN").Width = 70
            MainGridView.Columns("SatisFiyati4").Width = 80
            MainGridView.Columns("Beden_Sekli").Width = 45
            MainGridView.Columns("Renk").Width = 80
            MainGridView.Columns("PazarlamaCariAdi").Width = 70
            MainGridView.Columns("ModelAdi").Width = 45
            MainGridView.Columns("Iskonto").Width = 40
            MainGridView.Columns("Yakit_Tipi").Width = 40
            MainGridView.Columns("KayitTarihi").Width = 40
            MainGridView.Columns("SubeKodu_").Width = 40
            MainGridView.Columns("Alan_Sube").Width = 100
            MainGridView.Columns("Vites").Width = 90

            ' Display decimals follow the same precision sources as the editors from
            ' ConfigureEditors. Iskonto shares AlisFiyati's UnitPrecision, and CariKod_ABCD uses a
            ' fixed 2.
            GridHelper.FormatNumericColumnDecimals(MainGridView, "AlisFiyati", FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "Iskonto", FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "SatisFiyati1", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "SatisFiyati2", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "SatisFiyati3", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "Fiyat_Girisi", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "PazarlamaKodu_", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "YuruluktekiURN", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "SatisFiyati4", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "CariKod_ABCD", 2)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "KayitTarihi", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, "SubeKodu_", FormLauncher.ColorSchemeIndex)

            MainGridView.Columns("YuruluktekiURN").OptionsColumn.AllowEdit = False
            MainGridView.Columns("Yil").OptionsColumn.AllowEdit = False
            MainGridView.Columns("Yil").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            ' Optional columns are sized only when the matching FormLauncher string is non-empty,
            ' because they are touched only under that condition.
            If FormLauncher.ProductCode.Length > 0 Then
                MainGridView.Columns("Sira").Width = 55
            End If
            If FormLauncher.ProductName.Length > 0 Then
                MainGridView.Columns("YurtDisiURN").Width = 75
            End If
            If FormLauncher.SupplierCode.Length > 0 Then
                MainGridView.Columns("Motor_No").Width = 55
            End If
            If FormLauncher.SupplierName.Length > 0 Then
                MainGridView.Columns("Beden").Width = 55
            End If
            If FormLauncher.WarehouseCode.Length > 0 Then
                MainGridView.Columns("Kilometre_Kodu").Width = 55
                GridHelper.FormatNumericColumnDecimals(MainGridView, "Kilometre_Kodu", 2)
            End If
            ' A "vites2" prefix implies a non-empty WarehouseCode, so the width of 55 set just
            ' above is replaced here. For example, if AlisFiyati is 55 wide at index 4,
            ' Kilometre_Kodu becomes 55 wide at index 5.
            If FormLauncher.WarehouseCode.StartsWith("vites2") Then
                ColumnMoved = True
                MainGridView.Columns("Kilometre_Kodu").Width = MainGridView.Columns("AlisFiyati").Width
                MainGridView.Columns("Kilometre_Kodu").VisibleIndex = MainGridView.Columns("AlisFiyati").VisibleIndex + 1
            End If
            If FormLauncher.LocationCode.Length > 0 Then
                MainGridView.Columns("Motor_Hacmi").Width = 60
            End If
            If FormLauncher.BatchNumber.Length > 0 Then
                MainGridView.Columns("Motor_Gucu").Width = 60
            End If
            If FormLauncher.SerialNumber.Length > 0 Then
                MainGridView.Columns("Sube").Width = 50
            End If
            If FormLauncher.Remarks.Length > 0 Then
                MainGridView.Columns("Katalog_No").Width = 50
            End If
            ' Runs after all the width, format and position steps, passing the KolonGenislikleri
            ' setting (an empty string when absent) together with the grid and view.
            GridHelper.FixColumns(MainGrid, MainGridView, DataAccess.SettingsKey.GetValue("KolonGenislikleri", ""))
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hata oluştu : " & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
