' Reads a per-form XML settings file, named by StoreName, into the fields of MainForm2. It then
' applies the results to the window, its edit boxes and buttons, and to shared state in
' ProcessingState.SecondaryRecord and MainMenuHelper. If the file is missing, the user is asked to
' pick another one. Some values are checked against the database through DataAccess2 and
' DataAccess before they are kept, and the store id is written back to the registry key
' DataAccess.SettingsKey. On every way out, including early returns and caught errors,
' BuildFirstSlotEntries and BuildSecondSlotEntries run last and see whatever settings were applied
' by then.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32
Imports System.IO

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The settings are read in a fixed order because later steps use earlier ones: FormReferenceId
    ''' before LoadRecordDetails, FilterId before the parent-filter query, the table loads before
    ''' the user-name lookups, and GroupByValue before the report-image block. Each element read has
    ''' its own empty Catch. A missing element makes .Value throw, and text that will not parse
    ''' throws too; either way that field keeps its previous value and loading moves on. Statements
    ''' outside those inner blocks, such as queries, Length checks and registry access, fall to the
    ''' outer Catch, which skips every later read.
    ''' </summary>
    Private Sub LoadLayoutFromXml()
        Try
            '--- مقدار پیشفرض ابعاد
            TileWidth = 100
            ' Tile width and height are reset to 100 by 60 on every call, before the file is
            ' opened. A file that lacks LocationWidth or LocationHeight, or a call that never
            ' reaches those reads, ends with these values rather than values left over from an
            ' earlier load.
            TileHeight = 60
            '--- آدرس فایل
            If File.Exists(StoreName) = False Then
                ' The splash screen is closed before the error box is shown; several of the
                ' blocking messages further down are preceded by the same close.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), StoreName), TranslationModule.Translate("توجه"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The returned path replaces StoreName and is not checked with File.Exists again.
                ' If it has zero length, the block below is skipped and only the Finally work
                ' runs.
                StoreName = AppHelper.ShowOpenFileDialog("UserFormSetting", String.Empty)
            End If
            ' A zero-length StoreName skips every read and leaves all fields as they were, while
            ' the Finally still builds the slot entries. A StoreName of Nothing throws on Length
            ' here and goes to the outer Catch instead.
            If StoreName.Length > 0 Then
                ' The two file-link lookups run before the XML is loaded. They are therefore
                ' assigned even when XDocument.Load then throws on a missing or malformed file and
                ' the outer Catch aborts everything after it.
                SourceFileLink = DataAccess2.GetStringByLookup("SourceFileLink")
                StringG = DataAccess2.GetStringByLookup("DestinationFileLink")
                ' Only the root element is kept. Every later read calls Element on it, which finds
                ' the first direct child with an exactly matching, case-sensitive name, so nested
                ' elements or names in another letter case are not seen.
                Dim settingsRoot As XElement = XDocument.Load(StoreName).Root
                '--- Try مختصات
                Try
                    ' Both coordinates must parse before the Point is built, so a file with
                    ' LocationX but no LocationY leaves Location unchanged instead of moving one
                    ' axis. Example: LocationX 120 and LocationY 80 put the form's top-left corner
                    ' at (120, 80).
                    Location = New System.Drawing.Point(Integer.Parse(settingsRoot.Element("LocationX").Value), Integer.Parse(settingsRoot.Element("LocationY").Value))
                Catch
                End Try
                '--- Try ابعاد
                Try
                    ' As with Location, width and height are applied together or not at all; the
                    ' Point built from the two values is assigned to the form's Size.
                    Size = New System.Drawing.Point(Integer.Parse(settingsRoot.Element("SizeWidth").Value), Integer.Parse(settingsRoot.Element("SizeHeight").Value))
                Catch
                End Try
                '--- Try ابعاد مختصات
                Try
                    ' LocationWidth and LocationHeight are read in separate blocks into TileWidth
                    ' and TileHeight, so one can come from the file while the other keeps the
                    ' default set at the top.
                    TileWidth = Integer.Parse(settingsRoot.Element("LocationWidth").Value)
                Catch
                End Try
                '--- Try ابعاد مختصات
                Try
                    TileHeight = Integer.Parse(settingsRoot.Element("LocationHeight").Value)
                Catch
                End Try
                '--- Try عنوان فرم
                Try
                    ' A missing TitleParam leaves the title the form already had. An empty element
                    ' sets the title to an empty string, which the next check then replaces.
                    Text = settingsRoot.Element("TitleParam").Value
                Catch
                End Try
                '--- Try عنوان فرم
                If Text = String.Empty Then
                    ' The fixed default is used only when the title is exactly empty; a title of
                    ' spaces from the file is kept as it is.
                    Text = "کمتراز30کدهفتم"
                End If
                ' The title always ends with a separator from CallerVerifier.GetString2 followed
                ' by the settings path, whether the title came from the file or from the default.
                Text &= CallerVerifier.GetString2(-1143059627) & StoreName
                '--- فاکتور فروش درحال بررسی برای فرم
                Try
                    ' A missing or unreadable ReferenceParam leaves whatever FormReferenceId the
                    ' shared SecondaryRecord already held, so a value from a previous load can
                    ' pass the zero test below.
                    ProcessingState.SecondaryRecord.FormReferenceId = AppHelper.ParseIntOrDefault(settingsRoot.Element("ReferenceParam").Value)
                Catch
                End Try
                ' A zero FormReferenceId is the only case in this method that both closes the form
                ' and returns; the later zero checks close the form but let reading continue.
                ' Otherwise LoadRecordDetails is called with the reference id and the flags True
                ' and False before any of the lookups that follow.
                If ProcessingState.SecondaryRecord.FormReferenceId = 0 Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("ثبت فاکتور فروش برای این فرم ممکن نیست"), TranslationModule.Translate("توجه"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Close does not leave this method, so Return ends the load here; only the
                    ' Finally block still runs.
                    Close()
                    Return
                Else
                    '--- فرآیند عادی برای فاکتور فروشی که در بانک فاکتور موقت وجود دارد
                    LoadRecordDetails(ProcessingState.SecondaryRecord.FormReferenceId, True, False)
                End If
                '--- نمایش در بارکد حروفی
                Try
                    ' The header option is taken from the OptionText of the OptionEntity row with
                    ' that id, OptionType 74 and an OptionForAll value other than 'False'. The
                    ' query text is built by concatenating the integer id. Any exception leaves
                    ' HeaderOptionId as it was, which is why it is tested next.
                    ProcessingState.SecondaryRecord.HeaderOptionId = DataAccess2.ExecuteScalarInt("SELECT OptionText FROM OptionEntity WHERE OptionType=74 AND OptionForAll NOT LIKE 'False' AND OptionEntity.ID=" & ProcessingState.SecondaryRecord.FormReferenceId.ToString & ";")
                Catch
                End Try
                ' There is no Return in this branch, so the rest of the settings are still read
                ' after Close is called.
                If ProcessingState.SecondaryRecord.HeaderOptionId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("ثبت متن سربرگ فاکتور فروش برای این فرم ممکن نیست"), TranslationModule.Translate("توجه"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Close()
                End If
                '--- ردیف پیشین فرم مانده هزینه برای پیدا کردن مانده هزینه
                Try
                    ' SpecialFilterID supplies FilterId. FilterId drives the OptionType 73 lookup
                    ' and, through ParentFilterId, the stored-procedure call below.
                    ProcessingState.SecondaryRecord.FilterId = AppHelper.ParseIntOrDefault(settingsRoot.Element("SpecialFilterID").Value)
                Catch
                End Try
                If ProcessingState.SecondaryRecord.FilterId = 0 Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("ثبت ردیف سفارش برای ثبت مانده هزینه ممکن نیست"), TranslationModule.Translate("توجه"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' After this close, FilterId can still be 0, and that 0 flows on into
                    ' SelectedFilterId and the OptionType 73 query below.
                    Close()
                End If
                ' SelectedFilterId copies FilterId whatever its value, including 0 after the
                ' failed check above.
                SelectedFilterId = ProcessingState.SecondaryRecord.FilterId
                '--- نمایش در بارکد عددی
                CachedText = "SELECT OptionValue FROM OptionEntity WHERE OptionType=73 AND OptionForAll NOT LIKE 'False' AND OptionEntity.ID=" & ProcessingState.SecondaryRecord.FilterId & ";"
                '--- سربرگ سفارش‌های فروش
                ProcessingState.SecondaryRecord.ParentFilterId = DataAccess2.ExecuteScalarInt(CachedText)
                ' ParentFilterId is the OptionValue of the OptionType 73 row for FilterId, and a
                ' zero result falls back to FilterId itself. Example: FilterId 12 with a query
                ' result of 0 gives ParentFilterId 12, while a result of 5 gives 5. The query sits
                ' outside any inner Try, so a database error there aborts the remaining reads
                ' through the outer Catch.
                If ProcessingState.SecondaryRecord.ParentFilterId = 0 Then
                    ProcessingState.SecondaryRecord.ParentFilterId = ProcessingState.SecondaryRecord.FilterId
                End If
                Try
                    ' CachedText is reused: it held the OptionType 73 query and now holds the EXEC
                    ' text. That text is built from two DataAccess.BuildQualifiedPath results,
                    ' fragments from CallerVerifier.GetString2, and ParentFilterId appended at the
                    ' end.
                    CachedText = "EXEC " & DataAccess.BuildQualifiedPath("[MainAppInfo]", "SPParams") & CallerVerifier.GetString2(-1143059174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832906), "SPParams") & CallerVerifier.GetString2(-1143058719) & ProcessingState.SecondaryRecord.ParentFilterId & ";"
                    ' DataAccess.IsDirty selects the data provider. True runs the text through a
                    ' SqlClient reader on DataAccess.ConnectionString; False runs it through an
                    ' OleDb reader on DataAccess2.ConnectionString. Both branches read the same
                    ' two columns from the first row and handle no rows the same way.
                    If DataAccess.IsDirty = True Then
                        Dim sqlReader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, CachedText, True)
                        Try
                        ' Only the first row is read. The columns boolLastItem and strLastItem
                        ' must exist and convert with CType, or the exception reaches the Catch
                        ' below and the timed alert is shown.
                        If sqlReader.HasRows = True Then
                            sqlReader.Read()
                            ProcessingState.SecondaryRecord.IsDependentCover = CType(sqlReader("boolLastItem"), Boolean)
                            ProcessingState.SecondaryRecord.ShopDescription = CType(sqlReader("strLastItem"), String)
                        Else
                            ' When the procedure returns no rows, a message with the warning icon
                            ' is shown before the Return.
                            XtraMessageBox.Show(TranslationModule.Translate("اطلاعات شراکت برای این فرم درسیستم موجود نیست"), TranslationModule.Translate("توجه"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' This Return ends the whole load. The inner Finally closes the
                            ' reader, then the outer Finally builds the slot entries, and none of
                            ' the settings after this point are read.
                            Return
                        End If
                        Finally
                        ' Closing the reader in Finally releases it on the Return path above and
                        ' also when a column conversion throws.
                        sqlReader.Close()
                        End Try
                        sqlReader = Nothing
                    Else
                        ' The OleDb branch follows the SqlClient branch step for step, using the
                        ' reader returned by DataAccess2.ExecuteReaderOnConnection.
                        Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, CachedText, True)
                        Try
                        If oleReader.HasRows = True Then
                            oleReader.Read()
                            ProcessingState.SecondaryRecord.IsDependentCover = CType(oleReader("boolLastItem"), Boolean)
                            ProcessingState.SecondaryRecord.ShopDescription = CType(oleReader("strLastItem"), String)
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("اطلاعات شراکت برای این فرم درسیستم موجود نیست"), TranslationModule.Translate("توجه"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return
                        End If
                        Finally
                        ' As in the SqlClient branch, the reader is closed both after a normal
                        ' read and on the Return for no rows.
                        oleReader.Close()
                        End Try
                        oleReader = Nothing
                    End If
                Catch ex As Exception
                    ' Any exception from building or running the procedure call, including a
                    ' failed column conversion, is shown as a timed alert prefixed with
                    ' ConfigIsCorrect=False. Loading then continues with IsDependentCover as it
                    ' was.
                    GridHelper.ShowTimedAlert("ConfigIsCorrect=False" & ex.Message.ToString, 10000)
                End Try
                ProcessingState.SecondaryRecord.ShortageCount = 0
                '--- پورسانت اسپلیت
                Try
                    ' SessionID goes into CountRounded. Only a positive value triggers the
                    ' EmployeeShare lookup in ReferenceUsing, so zero, negative or unreadable ids
                    ' leave UseDiscount as it was. That lookup has no inner Try, so a database
                    ' error there aborts the remaining reads.
                    CountRounded = AppHelper.ParseIntOrDefault(settingsRoot.Element("SessionID").Value)
                Catch
                End Try
                If CountRounded > 0 Then
                    UseDiscount = DataAccess2.ExecuteScalarBool("SELECT [EmployeeShare] FROM [ReferenceUsing] WHERE ReferenceUsingID=" & CountRounded.ToString & ";")
                End If
                '--- کد ثبت فاکتور در حال بررسی برای فرم
                Try
                    ' SpecialFilterParam supplies the user id that is later copied to
                    ' CurrentUserId and used to look up the name shown on UserNameButton.
                    ProcessingState.SecondaryRecord.UserId = AppHelper.ParseIntOrDefault(settingsRoot.Element("SpecialFilterParam").Value)
                Catch
                End Try
                Try
                    ' ReferenceParamIsValid reaches MainMenuHelper.IsLoggedIn through
                    ' UseAllTables. If the element is missing or is not True or False, IsLoggedIn
                    ' takes whatever UseAllTables held before.
                    UseAllTables = Boolean.Parse(settingsRoot.Element("ReferenceParamIsValid").Value)
                Catch
                End Try
                MainMenuHelper.IsLoggedIn = UseAllTables
                '--- نام کاربری برای فاکتور
                If MainMenuHelper.IsLoggedIn = True Then
                    ' With IsLoggedIn True, LoadAllTables runs before LoadCoreTables(True).
                    ' LoadCoreTables runs in either case, and both calls come before the lookups
                    ' below that read TableLoader.UsersTable.
                    TableLoader.LoadAllTables()
                End If
                TableLoader.LoadCoreTables(True)
                CurrentUserId = ProcessingState.SecondaryRecord.UserId
                ' The full name is looked up through SqlClauseBuilder.FindRowValue with the
                ' SoftwareUserFullNameCorrect column and UserId. The same lookup is repeated for
                ' the save button below.
                CurrentUserName = SqlClauseBuilder.FindRowValue(TableLoader.UsersTable, "SoftwareUserFullNameCorrect", ProcessingState.SecondaryRecord.UserId)
                UserNameButton.Text = CurrentUserName
                '--- نام مشتری
                Try
                    SecondReferenceId = AppHelper.ParseIntOrDefault(settingsRoot.Element("ReferenceParam2").Value)
                Catch
                End Try
                Try
                    ' WhereParam2 is stored in SaveButton.Tag, which is an Object, so the > 0 test
                    ' below is late-bound. A positive id puts that user's full name on the button;
                    ' any other value hides it. Example: Tag 7 shows the name of user 7, and Tag 0
                    ' hides the button.
                    SaveButton.Tag = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereParam2").Value)
                Catch
                End Try
                If SaveButton.Tag > 0 Then
                    SaveButton.Text = SqlClauseBuilder.FindRowValue(TableLoader.UsersTable, "SoftwareUserFullNameCorrect", SaveButton.Tag)
                Else
                    SaveButton.Visible = False
                End If
                '--- متن سفارش آزاد
                Try
                    ' WhereParam is stored in WhereValue with no check in this method.
                    WhereValue = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereParam").Value)
                Catch
                End Try
                '--- شرکت داده شده
                Try
                    ProcessingState.SecondaryRecord.StoreId = AppHelper.ParseIntOrDefault(settingsRoot.Element("StoreID").Value)
                Catch
                End Try
                ' A positive StoreID is confirmed by reading ShopCoDescription for that ShopCoID.
                ' A zero result resets StoreId to 0 and raises a timed alert, so a store id whose
                ' lookup gives 0 does not stay in SecondaryRecord.
                If ProcessingState.SecondaryRecord.StoreId > 0 Then
                    Dim shopCount As Integer = DataAccess2.ExecuteScalarInt("SELECT ShopCoDescription FROM ShopCo WHERE ShopCoID=" & ProcessingState.SecondaryRecord.StoreId.ToString & ";")
                    If shopCount = 0 Then
                        '--- اگر موجود نیست آن را برابر صفر قرار بده
                        ProcessingState.SecondaryRecord.StoreId = 0
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("موجود نیست در شرکت"), 10000)
                    End If
                End If
                ' This registry write runs on every load that gets this far, outside any inner
                ' Try. It stores StoreId as a DWORD under a name from CallerVerifier.GetString2,
                ' and a value reset to 0 above is written as 0. A registry error here reaches the
                ' outer Catch.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143046603), ProcessingState.SecondaryRecord.StoreId, RegistryValueKind.DWord)
                '--- محل ارسال کالا
                Try
                    ProcessingState.SecondaryRecord.DestinationStoreId = AppHelper.ParseIntOrDefault(settingsRoot.Element("StoreDependentTableID").Value)
                Catch
                End Try
                ' DestinationStoreId gets the same positive-id check as StoreId, but unlike
                ' StoreId it is not written to the registry.
                If ProcessingState.SecondaryRecord.DestinationStoreId > 0 Then
                    ' The query text before the id comes from CallerVerifier.GetString2. As with
                    ' StoreId, a zero result resets the id to 0 and shows a timed alert.
                    Dim shopCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143058654) & ProcessingState.SecondaryRecord.DestinationStoreId.ToString & ";")
                    If shopCount = 0 Then
                        '--- اگر موجود نیست آن را برابر صفر قرار بده
                        ProcessingState.SecondaryRecord.DestinationStoreId = 0
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("وجود ندارد در شرکت"), 10000)
                    End If
                End If
                Try
                    ' InputDateParam and RefrenceTable2Key are kept as text, with no checks.
                    ProcessingState.SecondaryRecord.InputDate = settingsRoot.Element("InputDateParam").Value
                Catch
                End Try
                '--- تاریخ پرداخت
                Try
                    ProcessingState.SecondaryRecord.SecondaryTableKey = settingsRoot.Element("RefrenceTable2Key").Value
                Catch
                End Try
                '--- شماره رهگیری
                Try
                    ' WhereParam3 becomes TrackingNumber, which is tested for zero after the
                    ' receiver fields are cleared.
                    ProcessingState.SecondaryRecord.TrackingNumber = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereParam3").Value)
                Catch
                End Try
                Try
                    ' WhereParam5 and WhereParam6 are stored on SecondaryRecord without any check
                    ' in this method.
                    ProcessingState.SecondaryRecord.WhereValue5 = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereParam5").Value)
                Catch
                End Try
                Try
                    ProcessingState.SecondaryRecord.WhereValue6 = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereParam6").Value)
                Catch
                End Try
                '--- شماره سفارش خارجی فاکتور فروش
                ProcessingState.SecondaryRecord.ShopDescription = String.Empty
                '--- تعداد کالای دارای موجودی کمتر
                ProcessingState.SecondaryRecord.ShortageCount = 0
                '--- کدملی گیرنده برای فاکتور فروش
                '--- کدپستی گیرنده
                '--- آدرس گیرنده
                ProcessingState.SecondaryRecord.ReceiverNationalCode = String.Empty
                ' The receiver national code, postal code and address are cleared on every load,
                ' so none of them carry over from an earlier form through the shared
                ' SecondaryRecord.
                ProcessingState.SecondaryRecord.ReceiverPostalCode = String.Empty
                ProcessingState.SecondaryRecord.ReceiverAddress = String.Empty
                '--- دریافت تصویر کالا
                Try
                    ProcessingState.SecondaryRecord.DownloadPictures = Boolean.Parse(settingsRoot.Element("DownloadPictureParam").Value)
                Catch
                End Try
                ' A zero TrackingNumber shows a two-line message, shows
                ' AppHost.AppHost.MainMenuForm and closes this form. There is no Return, so the
                ' layout reads below still run.
                If ProcessingState.SecondaryRecord.TrackingNumber = 0 Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("در این فرم نمی‌توانید خرید نمایشگاه را انجام دهید") & vbNewLine & TranslationModule.Translate("اگرقصد ثبت فروش نمایشگاه را دارید ازطریق منوی پیش بینی قیمت بازار ثبت کنید"), "توجه")
                    AppHost.AppHost.MainMenuForm.Show()
                    Close()
                End If
                '--- جایگاه لیست
                Try
                    ' From here on, the reads mostly fill independent layout and column fields.
                    ' Each one replaces its field only when the element exists and converts, so
                    ' the order matters only where a later step uses an earlier field, as the
                    ' report-image block does with GroupByValue.
                    ListParam = settingsRoot.Element("glistParam").Value.ToString
                Catch
                End Try
                Try
                    ' Integer.Parse uses the current culture and accepts surrounding spaces and a
                    ' leading sign. So " 12 " and "-3" parse, while "12.0", an empty element and
                    ' "abc" throw and keep the old value.
                    LimitA = Integer.Parse(settingsRoot.Element("glistScrollBarMargin").Value)
                Catch
                End Try
                Try
                    LimitB = Integer.Parse(settingsRoot.Element("glistScrollBarWidth").Value)
                Catch
                End Try
                Try
                    ' The scroll change percent is taken as written; no range such as 0 to 100 is
                    ' enforced here.
                    ListScrollChangePercent = Integer.Parse(settingsRoot.Element("glistScrollBarChangeItemPercent").Value)
                Catch
                End Try
                Try
                    CountJ = Integer.Parse(settingsRoot.Element("TitleHeigth").Value)
                Catch
                End Try
                Try
                    ' Boolean.Parse accepts only True or False, in any letter case and with
                    ' surrounding spaces. Text such as "1" or "yes" throws and keeps the field's
                    ' earlier value.
                    AutoSelectFirst = Boolean.Parse(settingsRoot.Element("GameSortType").Value)
                Catch
                End Try
                Try
                    CodeSuffix = settingsRoot.Element("NavLoadingParam").Value
                Catch
                End Try
                Try
                    FlagC = Boolean.Parse(settingsRoot.Element("SortTypeParam").Value)
                Catch
                End Try
                Try
                    CountP = Integer.Parse(settingsRoot.Element("tlWidth").Value)
                Catch
                End Try
                Try
                    CountX = Integer.Parse(settingsRoot.Element("tlheight").Value)
                Catch
                End Try
                Try
                    ' TileFontSize and TileTitleHeight are only stored; no control font is changed
                    ' here, unlike the edit fonts further down.
                    TileFontSize = Integer.Parse(settingsRoot.Element("tlfontsize").Value)
                Catch
                End Try
                Try
                    TileTitleHeight = Integer.Parse(settingsRoot.Element("tltitleheight").Value)
                Catch
                End Try
                Try
                    CountQ = Integer.Parse(settingsRoot.Element("tlitemheight").Value)
                Catch
                End Try
                Try
                    ' For reads through AppHelper.ParseIntOrDefault, a missing element still keeps
                    ' the old value, because .Value throws before the helper is called. What
                    ' happens to unparsable text depends on that helper.
                    SoftwareNameColumn = AppHelper.ParseIntOrDefault(settingsRoot.Element("clnamesoftware").Value)
                Catch
                End Try
                Try
                    WarrantyStatusColumn = AppHelper.ParseIntOrDefault(settingsRoot.Element("clwarrantystatu").Value)
                Catch
                End Try
                Try
                    CodeColumn = AppHelper.ParseIntOrDefault(settingsRoot.Element("clcd").Value)
                Catch
                End Try
                Try
                    OrderColumn = AppHelper.ParseIntOrDefault(settingsRoot.Element("clor").Value)
                Catch
                End Try
                Try
                    _viewMode = AppHelper.ParseIntOrDefault(settingsRoot.Element("clpr").Value)
                Catch
                End Try
                Try
                    FlagD = Boolean.Parse(settingsRoot.Element("clprenable").Value)
                Catch
                End Try
                Try
                    CountT = Integer.Parse(settingsRoot.Element("clprfc").Value)
                Catch
                End Try
                Try
                    CountU = Integer.Parse(settingsRoot.Element("clprdc").Value)
                Catch
                End Try
                Try
                    CountV = Integer.Parse(settingsRoot.Element("clsi").Value)
                Catch
                End Try
                Try
                    CountW = Integer.Parse(settingsRoot.Element("clor1").Value)
                Catch
                End Try
                Try
                    CountY = Integer.Parse(settingsRoot.Element("clsllp").Value)
                Catch
                End Try
                Try
                    SaleLevelColumn = Integer.Parse(settingsRoot.Element("clsl").Value)
                Catch
                End Try
                Try
                    TotalSaleColumn = Integer.Parse(settingsRoot.Element("cltotalsale").Value)
                Catch
                End Try
                Try
                    PurchaseColumn = Integer.Parse(settingsRoot.Element("clpu").Value)
                Catch
                End Try
                Try
                    CpColumnIndex = Integer.Parse(settingsRoot.Element("clcp").Value)
                Catch
                End Try
                Try
                    RlColumnIndex = Integer.Parse(settingsRoot.Element("clrl").Value)
                Catch
                End Try
                Try
                    PpsColumnIndex = Integer.Parse(settingsRoot.Element("clpps").Value)
                Catch
                End Try
                Try
                    PfColumnIndex = Integer.Parse(settingsRoot.Element("clpf").Value)
                Catch
                End Try
                Try
                    SrColumnIndex = Integer.Parse(settingsRoot.Element("clsr").Value)
                Catch
                End Try
                Try
                    SdColumnIndex = Integer.Parse(settingsRoot.Element("clsd").Value)
                Catch
                End Try
                Try
                    ' Several fields take elements whose names differ from the field name, for
                    ' example ButtonTooltip from tlheightappy. The element name in the call is
                    ' what the settings must contain.
                    ButtonTooltip = settingsRoot.Element("tlheightappy").Value
                Catch
                End Try
                Try
                    ButtonImageKey = settingsRoot.Element("btnloadingparam2").Value
                Catch
                End Try
                Try
                    ButtonGroupName = settingsRoot.Element("InputSelectValuesParam").Value
                Catch
                End Try
                Try
                    _showIcons = Boolean.Parse(settingsRoot.Element("ShowPriceParam").Value)
                Catch
                End Try
                Try
                    TextN = settingsRoot.Element("clcoi").Value
                Catch
                End Try
                Try
                    TextO = settingsRoot.Element("clsintxt").Value
                Catch
                End Try
                Try
                    TextP = settingsRoot.Element("clcm").Value
                Catch
                End Try
                Try
                    AllowEdit = Boolean.Parse(settingsRoot.Element("rdbshop").Value)
                Catch
                End Try
                Try
                    MenuCaption = settingsRoot.Element("rdbcostumer").Value
                Catch
                End Try
                Try
                    UserTypeOption = settingsRoot.Element("rdbusertype").Value
                Catch
                End Try
                Try
                    MenuTooltip = settingsRoot.Element("clwarrantycount").Value
                Catch
                End Try
                Try
                    AllowSubmit = Boolean.Parse(settingsRoot.Element("clisnotavailable").Value)
                Catch
                End Try
                Try
                    EmployeeOption = settingsRoot.Element("rdbemployee").Value
                Catch
                End Try
                Try
                    ' The element name for GroupName comes from CallerVerifier.GetString2 rather
                    ' than a literal. It is looked up like any other child of the root, with an
                    ' exact, case-sensitive match.
                    GroupName = settingsRoot.Element(CallerVerifier.GetString2(-1143057087)).Value
                Catch
                End Try
                Try
                    FbdnColumn = settingsRoot.Element("clfbdn").Value
                Catch
                End Try
                Try
                    CanSelect = Boolean.Parse(settingsRoot.Element("clretrn").Value)
                Catch
                End Try
                Try
                    CodeFormat = settingsRoot.Element("clsi1").Value
                Catch
                End Try
                Try
                    CustomerOption = settingsRoot.Element("rdbcustomer").Value
                Catch
                End Try
                Try
                    TileLookAndFeel = settingsRoot.Element("tllookandfeel").Value
                Catch
                End Try
                Try
                    TileMenuOrLookAndFeel = settingsRoot.Element("tlmenuorlookandfeel").Value
                Catch
                End Try
                Try
                    FlagJ = Boolean.Parse(settingsRoot.Element("AbdalAppParam").Value)
                Catch
                End Try
                Try
                    ExportSourceId = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereSourceExportData").Value)
                Catch
                End Try
                Try
                    OrderByValue = AppHelper.ParseIntOrDefault(settingsRoot.Element("OrderByParam").Value)
                Catch
                End Try
                Try
                    SpecialColumnIndex = AppHelper.ParseIntOrDefault(settingsRoot.Element(CallerVerifier.GetString2(-1143056790)).Value)
                Catch
                End Try
                Try
                    ' GroupByValue is read here so that it is already set when the report-image
                    ' block assigns it to UserNameButton.ImageLocation.
                    GroupByValue = AppHelper.ParseIntOrDefault(settingsRoot.Element("GroupByParam").Value)
                Catch
                End Try
                Try
                    HavingValue = AppHelper.ParseIntOrDefault(settingsRoot.Element("HavingParam").Value)
                Catch
                End Try
                Try
                    EndPeriodFactor = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereParamEndperiodZarib").Value)
                Catch
                End Try
                Try
                    AmountSlotA = Integer.Parse(settingsRoot.Element("BaseMoneyUnit").Value)
                Catch
                End Try
                Try
                    AmountSlotB = Integer.Parse(settingsRoot.Element("StateParam").Value)
                Catch
                End Try
                Try
                    AmountSlotC = Integer.Parse(settingsRoot.Element("StateParam4").Value)
                Catch
                End Try
                Try
                    AmountSlotD = Integer.Parse(settingsRoot.Element("AllowColumnSizingParams").Value)
                Catch
                End Try
                Try
                    AmountSlotE = Integer.Parse(settingsRoot.Element("SenderMobileNumber").Value)
                Catch
                End Try
                Try
                    AmountSlotF = Integer.Parse(settingsRoot.Element("CustomerMobileNumber").Value)
                Catch
                End Try
                Try
                    AmountSlotG = Integer.Parse(settingsRoot.Element("AbdalApp").Value)
                Catch
                End Try
                Try
                    AmountSlotH = Integer.Parse(settingsRoot.Element("BonusPrize").Value)
                Catch
                End Try
                Try
                    AmountSlotI = Integer.Parse(settingsRoot.Element("MinDate").Value)
                Catch
                End Try
                Try
                    AmountSlotM = Integer.Parse(settingsRoot.Element("MaxRowCount").Value)
                Catch
                End Try
                Try
                    AmountSlotN = Integer.Parse(settingsRoot.Element("StateParam2").Value)
                Catch
                End Try
                Try
                    AmountSlotO = Integer.Parse(settingsRoot.Element("OrderIsFinalExceed").Value)
                Catch
                End Try
                Try
                    AmountSlotP = Integer.Parse(settingsRoot.Element("clparam").Value)
                Catch
                End Try
                Try
                    AmountSlotR = Integer.Parse(settingsRoot.Element("bottomxdeltatabselector").Value)
                Catch
                End Try
                Try
                    AmountSlotS = Integer.Parse(settingsRoot.Element("bottomydeltatabselector").Value)
                Catch
                End Try
                Try
                    AmountSlotT = Integer.Parse(settingsRoot.Element("tlxdelta").Value)
                Catch
                End Try
                Try
                    AmountSlotJ = Integer.Parse(settingsRoot.Element("leftdeltapbi").Value)
                Catch
                End Try
                Try
                    AmountSlotK = Integer.Parse(settingsRoot.Element("pbiFlyoutMarginRight").Value)
                Catch
                End Try
                Try
                    AmountSlotL = Integer.Parse(settingsRoot.Element("bottomdeltahtml").Value)
                Catch
                End Try
                Try
                    ButtonY = Integer.Parse(settingsRoot.Element("iconmarginright").Value)
                Catch
                End Try
                Try
                    BreadcrumbTextWidthDelta = Integer.Parse(settingsRoot.Element("brctxtwidthdelta").Value)
                Catch
                End Try
                Try
                    BreadcrumbLastItemWidthDelta = Integer.Parse(settingsRoot.Element("brcitemwidthlastdelta").Value)
                Catch
                End Try
                Try
                    ItemClickCommand = settingsRoot.Element("itemclickcmdse").Value
                Catch
                End Try
                Try
                    TransferQuantityValue = settingsRoot.Element("TransferQuantityParams").Value
                Catch
                End Try
                Try
                    DefineLevelsValue = settingsRoot.Element("DefineLevelsParam").Value
                Catch
                End Try
                Try
                    CanNavigate = Boolean.Parse(settingsRoot.Element("HasScrollPbi").Value)
                Catch
                End Try
                Try
                    UserRfidName = settingsRoot.Element("NameUserRFID").Value
                Catch
                End Try
                Try
                    TitleText = settingsRoot.Element("ReferenceParam6").Value
                Catch
                End Try
                Try
                    CustomerCode = settingsRoot.Element("AllowCommandsParams").Value
                Catch
                End Try
                Try
                    FirstColumnName = settingsRoot.Element("cl1").Value
                Catch
                End Try
                Try
                    SpecialHavingValue = settingsRoot.Element("SpecialHaving").Value
                Catch
                End Try
                Try
                    RowTransitionsValue = settingsRoot.Element("AllowRowTransitions").Value
                Catch
                End Try
                Try
                    CustomerTaxId = settingsRoot.Element("showqtymix").Value
                Catch
                End Try
                Try
                    RefreshAllValue = settingsRoot.Element("refreshallparam").Value
                Catch
                End Try
                Try
                    CashierCode = settingsRoot.Element("Led2Where").Value
                Catch
                End Try
                Try
                    ReceiptNumber = settingsRoot.Element("clsi2").Value
                Catch
                End Try
                Try
                    TileShowButton = settingsRoot.Element("tlshowbotton").Value
                Catch
                End Try
                Try
                    ChartViewValue = settingsRoot.Element("chartview").Value
                Catch
                End Try
                Try
                    ExportCaption = settingsRoot.Element("BrcWhere").Value
                Catch
                End Try
                Try
                    OrCaption = settingsRoot.Element("DateLimitParams").Value
                Catch
                End Try
                Try
                    AddKey = settingsRoot.Element("clcoi1").Value
                Catch
                End Try
                Try
                    AidKey = settingsRoot.Element("htmlengine").Value
                Catch
                End Try
                Try
                    VisitPeriodColumn = settingsRoot.Element("clvisitperiod").Value
                Catch
                End Try
                Try
                    VisitCountColumn = settingsRoot.Element("clvisitcount").Value
                Catch
                End Try
                Try
                    TileTitle = settingsRoot.Element("tltitle").Value
                Catch
                End Try
                Try
                    UserSaleDoneColumn = settingsRoot.Element("clUserPropertySaleDone").Value
                Catch
                End Try
                Try
                    IntKey = settingsRoot.Element("genkey").Value
                Catch
                End Try
                Try
                    SllrColumn = settingsRoot.Element("clsllr").Value
                Catch
                End Try
                Try
                    LetKey = settingsRoot.Element("tlglistparam").Value
                Catch
                End Try
                Try
                    PrinterCodePage = settingsRoot.Element("tlsingledesc").Value
                Catch
                End Try
                Try
                    DrawerCommand = settingsRoot.Element("tlsingledescparam").Value
                Catch
                End Try
                Try
                    ReportImagePath = settingsRoot.Element("ReportParam").Value
                Catch
                End Try
                Try
                    SumPdValue = settingsRoot.Element("sumpd").Value
                Catch
                End Try
                Try
                    BriefCountUserColumn = settingsRoot.Element("clbriefcountuser").Value
                Catch
                End Try
                Try
                    StorePhone = settingsRoot.Element("ReportParamCount").Value
                Catch
                End Try
                Try
                    TimeFormat = settingsRoot.Element("CalculationPeriodParams").Value
                Catch
                End Try
                Try
                    CurrencySymbol = settingsRoot.Element("CustomerContactServiceParams").Value
                Catch
                End Try
                Try
                    CurrencyCode = settingsRoot.Element("calendar").Value
                Catch
                End Try
                Try
                    LastListValue = settingsRoot.Element("lastbiListParam").Value
                Catch
                End Try
                Try
                    DecimalFormat = settingsRoot.Element("phonebook").Value
                Catch
                End Try
                Try
                    RefKey = settingsRoot.Element("TableName").Value
                Catch
                End Try
                Try
                    ' The VB And does not short-circuit, so File.Exists is evaluated even when
                    ' Length is 0. The image is loaded only when ReportImagePath is non-empty and
                    ' the file exists. A ReportImagePath of Nothing, or a file that is not a valid
                    ' image, throws into the empty Catch.
                    If ReportImagePath.Length > 0 And File.Exists(ReportImagePath) Then
                        UserNameButton.Image = Image.FromFile(ReportImagePath)
                        UserNameButton.ImageLocation = GroupByValue
                    End If
                Catch
                End Try
                Try
                    CountHeld = AppHelper.ParseIntOrDefault(settingsRoot.Element("WhereParam4").Value)
                Catch
                End Try
                Try
                    ExternalSyncEnabled = Boolean.Parse(settingsRoot.Element("SepidarSyncronize").Value)
                Catch
                End Try
                Try
                    ExportPath = settingsRoot.Element("listloadingparam").Value
                Catch
                End Try
                Try
                    ' UseGeneralSettingParam is parsed as an integer, not a Boolean, so text such
                    ' as True throws here and leaves GeneralSettingMode unchanged.
                    GeneralSettingMode = Integer.Parse(settingsRoot.Element("UseGeneralSettingParam").Value)
                Catch
                End Try
                Try
                    ' NameQRCode is parsed as a Boolean into IsDirtyE. Any text other than True or
                    ' False leaves IsDirtyE unchanged.
                    IsDirtyE = Boolean.Parse(settingsRoot.Element("NameQRCode").Value)
                Catch
                End Try
                Try
                    SearchText = settingsRoot.Element("AllowSort").Value
                Catch
                End Try
                Try
                    SearchField = settingsRoot.Element("WhereSourceTitle").Value
                Catch
                End Try
                Try
                    AmountSlotQ = Integer.Parse(settingsRoot.Element("DataGuardParams").Value)
                Catch
                End Try
                Try
                    ' FolderPath sets MainMenuHelper.LastQuery, state shared outside this form,
                    ' before the folder check below uses it.
                    MainMenuHelper.LastQuery = settingsRoot.Element("FolderPath").Value
                Catch
                End Try
                ' LastQuery is tested outside an inner Try, so a value of Nothing throws on Length
                ' and the outer Catch then skips every read after this point. A non-empty path
                ' that does not exist prompts the user; an empty path only raises a timed alert.
                If MainMenuHelper.LastQuery.Length > 0 Then
                    '--- ویژگی ساخت پوشه
                    If Directory.Exists(MainMenuHelper.LastQuery) = False Then
                        '--- سوال که آیا ساخت پوشه دوم مجاز است یا خیر؟
                        SplashScreenManager.CloseForm(False)
                        ' The question defaults to the second button, No, so pressing Enter does
                        ' not create the folder. Only Yes creates it; No or Cancel leave the path
                        ' missing and show no further message.
                        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("مورد نظر از قبل درمسیر ذخیره سازی ساخته شده بر ساختن آن اطمینان دارید؟"), MainMenuHelper.LastQuery), TranslationModule.Translate(CallerVerifier.GetString2(-1143055048)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                            '--- اگر مجاز بود مسیر پوشه را بساز
                            Try
                                ' CreateDirectory also creates any missing parent folders. Success
                                ' is reported through ShowAlertIfOptionEnabled with 3000, and a
                                ' failure such as denied access through ShowTimedAlert with 10000,
                                ' including the exception text.
                                System.IO.Directory.CreateDirectory(MainMenuHelper.LastQuery)
                                GridHelper.ShowAlertIfOptionEnabled(String.Format(TranslationModule.Translate("پوشه سفارشی{0} ساخته شد"), MainMenuHelper.LastQuery), 3000)
                            Catch ex As Exception
                                '--- اگر بدلیل مشکل دسترسی یا مشکلی دیگر دسترسی صورت نگرفت
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate("امکان ایجادوذخیره سازی در مسیر{0} وجود ندارد"), MainMenuHelper.LastQuery) & vbNewLine & ex.Message.ToString, 10000)
                            End Try
                        End If
                    End If
                Else
                    ' An empty FolderPath does not stop the load: the alert is shown and reading
                    ' continues.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("آدرس پوشه مورد نظر خالی است لطفا آدرس پوشه برای تنظیم سربرگ را که در این قسمت ذخیره میشود را از طریق بخش خصوصیات پرینتر تنظیم نمایید"), 10000)
                End If
                Try
                    ChartDateTypeValue = settingsRoot.Element("ChartDateType").Value
                Catch
                End Try
                Try
                    ReceiptTime = settingsRoot.Element("clEmployeePropertySaleDone").Value
                Catch
                End Try
                Try
                    ResetCommand = settingsRoot.Element("clusr").Value
                Catch
                End Try
                Try
                    DisplayLine2 = settingsRoot.Element("width").Value
                Catch
                End Try
                Try
                    OptionC = Boolean.Parse(settingsRoot.Element("ShowParams").Value)
                Catch
                End Try
                Try
                    DisplayLine3 = settingsRoot.Element("listSelectedLevelController").Value
                Catch
                End Try
                Try
                    CountR = Integer.Parse(settingsRoot.Element("listTop").Value)
                Catch
                End Try
                Try
                    CountS = Integer.Parse(settingsRoot.Element("listRight").Value)
                Catch
                End Try
                Try
                    ListHeight = Integer.Parse(settingsRoot.Element("listHeight").Value)
                Catch
                End Try
                Try
                    ListLeft = settingsRoot.Element("listLeft").Value
                Catch
                End Try
                Try
                    ListTitle = settingsRoot.Element("listTitle").Value
                Catch
                End Try
                Try
                    ListItem = settingsRoot.Element("listmItem").Value
                Catch
                End Try

                Try
                    FlagL = Boolean.Parse(settingsRoot.Element("listSaleReport").Value)
                Catch
                End Try
                Try
                    FlagM = Boolean.Parse(settingsRoot.Element("listBazaryaftParam").Value)
                Catch
                End Try
                Try
                    OptionB = Boolean.Parse(settingsRoot.Element("listIsLzDb").Value)
                Catch
                End Try
                Try
                    SenderNameIndex = AppHelper.ParseIntOrDefault(settingsRoot.Element("repSenderFullNameParam").Value)
                Catch
                End Try
                Try
                    CustomerNameIndex = AppHelper.ParseIntOrDefault(settingsRoot.Element("repCutomerFullNameParam").Value)
                Catch
                End Try
                Try
                    EnglishYearTitle = Integer.Parse(settingsRoot.Element("repYearTitleEnglish").Value)
                Catch
                End Try
                Try
                    PersianYearTitle = Integer.Parse(settingsRoot.Element("repYearTitlePersian").Value)
                Catch
                End Try
                Try
                    ImportPath = settingsRoot.Element("repSalePeriodParams").Value
                Catch
                End Try
                Try
                    DeviceModel = settingsRoot.Element("repMandeParam").Value
                Catch
                End Try
                Try
                    ReportFound = Boolean.Parse(settingsRoot.Element("FoundReportParam").Value)
                Catch
                End Try
                Try
                    OptionD = Boolean.Parse(settingsRoot.Element("lloadstate").Value)
                Catch
                End Try
                Try
                    CountM = Integer.Parse(settingsRoot.Element("lypst").Value)
                Catch
                End Try
                Try
                    CountN = Integer.Parse(settingsRoot.Element("glisttoparam").Value)
                Catch
                End Try
                Try
                    CountO = Integer.Parse(settingsRoot.Element("printsearchtablegroup").Value)
                Catch
                End Try
                Try
                    TextB = settingsRoot.Element("StartupPath").Value
                Catch
                End Try
                Try
                    TextC = settingsRoot.Element("DefaultAppStore").Value
                Catch
                End Try
                Try
                    TextD = settingsRoot.Element("printprodquantityparams").Value
                Catch
                End Try
                Try
                    FullSizeZoom = Boolean.Parse(settingsRoot.Element("repIsfullsizezoom").Value)
                Catch
                End Try
                Try
                    ShiftName = settingsRoot.Element("lstIsDisable").Value
                Catch
                End Try
                Try
                    UserPasswordIndex = AppHelper.ParseIntOrDefault(settingsRoot.Element("repUserpassword").Value)
                Catch
                End Try
                Try
                    PrintBarcodeByQuantity = Boolean.Parse(settingsRoot.Element("repprintbarcodeprodbyquant").Value)
                Catch
                End Try
                Try
                    AmountSlotU = Integer.Parse(settingsRoot.Element("repIsNotScreenMode").Value)
                Catch
                End Try
                Try
                    AmountSlotV = Integer.Parse(settingsRoot.Element("repformheight").Value)
                Catch
                End Try
                Try
                    TerminalId = settingsRoot.Element("represulttitle").Value
                Catch
                End Try
                Try
                    CountK = Integer.Parse(settingsRoot.Element("repformlayoutwidth").Value)
                Catch
                End Try
                Try
                    CountL = Integer.Parse(settingsRoot.Element("repwidthvaluesinlist").Value)
                Catch
                End Try
                Try
                    DifferenceColumnWidth = Integer.Parse(settingsRoot.Element("repdifferencewidthcompareprevtotalrow").Value)
                Catch
                End Try
                Try
                    TextJ = settingsRoot.Element("repoptionalcolumns").Value
                Catch
                End Try
                Try
                    TextK = settingsRoot.Element("repvisibletotal").Value
                Catch
                End Try
                Try
                    TextL = settingsRoot.Element("rheight").Value
                Catch
                End Try
                Try
                    ReportSalesType = Boolean.Parse(settingsRoot.Element("ReportSalesType").Value)
                Catch
                End Try
                Try
                    BatchNumber = settingsRoot.Element("listsearchtablegroup").Value
                Catch
                End Try
                Try
                    TotalRowIndex = AppHelper.ParseIntOrDefault(settingsRoot.Element("lsttotalrowmy").Value)
                Catch
                End Try
                Try
                    CountG = Integer.Parse(settingsRoot.Element("lstrowheightmy").Value)
                Catch
                End Try
                Try
                    CountI = Integer.Parse(settingsRoot.Element("lstcolumnfirstwidth").Value)
                Catch
                End Try
                Try
                    DisplayLine1 = settingsRoot.Element("BarcodeEvaluat").Value
                Catch
                End Try
                Try
                    AmountSlotW = Integer.Parse(settingsRoot.Element("LastYearCompareParam").Value)
                Catch
                End Try
                Try
                    RowHover = Boolean.Parse(settingsRoot.Element("RowHover").Value)
                Catch
                End Try
                Try
                    CountH = Integer.Parse(settingsRoot.Element("rptlistheight").Value)
                Catch
                End Try
                Try
                    ShopCountIndex = Integer.Parse(settingsRoot.Element("repshopcountindex").Value)
                Catch
                End Try
                Try
                    PriceColumnIndex = Integer.Parse(settingsRoot.Element("mPriceColumnIndex").Value)
                Catch
                End Try
                Try
                    TextM = settingsRoot.Element("Theme").Value
                Catch
                End Try
                Try
                    VisibleRowNumber = settingsRoot.Element("repvisiblerownumber").Value
                Catch
                End Try
                Try
                    CountIndexAfterGroupTotal = settingsRoot.Element("repcountindexaftergrouptotalable").Value
                Catch
                End Try
                Try
                    FlagI = Boolean.Parse(settingsRoot.Element("repvisibletotalcolumn").Value)
                Catch
                End Try
                Try
                    ' ChartDateTypeId goes through AppHelper.ParseIntOrNull and then CInt. Any
                    ' exception from the element read, the helper or the conversion keeps the
                    ' previous value; ClientNamePrintIndex and ParsedNumber are read the same way.
                    ChartDateTypeId = CInt(AppHelper.ParseIntOrNull(settingsRoot.Element("ChartDateTypeId").Value))
                Catch
                End Try
                Try
                    CountAC = Integer.Parse(settingsRoot.Element("cldisplayname").Value)
                Catch
                End Try
                Try
                    CountAH = Integer.Parse(settingsRoot.Element("clmaincofisyscategory").Value)
                Catch
                End Try
                Try
                    CountAI = Integer.Parse(settingsRoot.Element("clmainprioritylevelsys").Value)
                Catch
                End Try
                Try
                    CountAJ = Integer.Parse(settingsRoot.Element("clprioritylevelsysparam").Value)
                Catch
                End Try
                Try
                    CountAK = Integer.Parse(settingsRoot.Element("clrownumber").Value)
                Catch
                End Try
                Try
                    CountAL = Integer.Parse(settingsRoot.Element("clcoisyscategoryfirstrowcount").Value)
                Catch
                End Try
                Try
                    CountAM = Integer.Parse(settingsRoot.Element("clcd1").Value)
                Catch
                End Try
                Try
                    CountAN = Integer.Parse(settingsRoot.Element("clcoisyscategoryparam").Value)
                Catch
                End Try
                Try
                    CountAO = Integer.Parse(settingsRoot.Element("clwarrantycountparam").Value)
                Catch
                End Try
                Try
                    CountAP = Integer.Parse(settingsRoot.Element("clsoftwarecustomerfullnameparam").Value)
                Catch
                End Try
                Try
                    CountAQ = Integer.Parse(settingsRoot.Element("clsoftwarecustomermobileparam").Value)
                Catch
                End Try
                Try
                    CountAR = Integer.Parse(settingsRoot.Element("clispriceparam").Value)
                Catch
                End Try
                Try
                    CountAS = Integer.Parse(settingsRoot.Element("cloutputcount").Value)
                Catch
                End Try
                Try
                    CountAT = Integer.Parse(settingsRoot.Element("clfbdncount").Value)
                Catch
                End Try
                Try
                    CountAU = Integer.Parse(settingsRoot.Element("clretrncount").Value)
                Catch
                End Try
                Try
                    CountAV = Integer.Parse(settingsRoot.Element("cla").Value)
                Catch
                End Try
                Try
                    ' The elements for CountAD to CountAG, and later IndexS to IndexW and
                    ' ExtraCountA to ExtraCountD, are named by CallerVerifier.GetString2 values.
                    ' Like the literal names, each must match a child of the root exactly.
                    CountAD = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143069316)).Value)
                Catch
                End Try
                Try
                    CountAE = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143069376)).Value)
                Catch
                End Try
                Try
                    CountAF = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143069355)).Value)
                Catch
                End Try
                Try
                    CountAG = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143069380)).Value)
                Catch
                End Try
                Try
                    CountAW = Integer.Parse(settingsRoot.Element("clslrcount").Value)
                Catch
                End Try
                Try
                    Csi3Column = settingsRoot.Element("clcsi3").Value
                Catch
                End Try
                Try
                    CountAX = Integer.Parse(settingsRoot.Element("cliscount").Value)
                Catch
                End Try
                Try
                    CountAY = Integer.Parse(settingsRoot.Element("configreligionparams").Value)
                Catch
                End Try
                Try
                    CountAZ = Integer.Parse(settingsRoot.Element("bbzparam").Value)
                Catch
                End Try
                Try
                    IndexJ = Integer.Parse(settingsRoot.Element("cmpparamcountslr").Value)
                Catch
                End Try
                Try
                    IndexK = Integer.Parse(settingsRoot.Element("clsi2count").Value)
                Catch
                End Try
                Try
                    IndexL = Integer.Parse(settingsRoot.Element("clpscount").Value)
                Catch
                End Try
                Try
                    IndexM = Integer.Parse(settingsRoot.Element("clpffscount").Value)
                Catch
                End Try
                Try
                    IndexN = Integer.Parse(settingsRoot.Element("clprcount").Value)
                Catch
                End Try
                Try
                    IndexO = Integer.Parse(settingsRoot.Element("cltxbnm3count").Value)
                Catch
                End Try
                Try
                    IndexP = Integer.Parse(settingsRoot.Element("clareavaldecbycodingcategorycount").Value)
                Catch
                End Try
                Try
                    IndexQ = Integer.Parse(settingsRoot.Element("clareavalincbycodingcategorycount").Value)
                Catch
                End Try
                Try
                    IndexS = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143069181)).Value)
                Catch
                End Try
                Try
                    IndexT = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143069168)).Value)
                Catch
                End Try
                Try
                    IndexU = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143068698)).Value)
                Catch
                End Try
                Try
                    IndexV = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143068722)).Value)
                Catch
                End Try
                Try
                    IndexW = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143068713)).Value)
                Catch
                End Try
                Try
                    IndexR = Integer.Parse(settingsRoot.Element("addstrcodewh").Value)
                Catch
                End Try
                Try
                    ExtraCountA = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143068769)).Value)
                Catch
                End Try
                Try
                    ExtraCountD = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143068828)).Value)
                Catch
                End Try
                Try
                    ExtraCountB = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143068860)).Value)
                Catch
                End Try
                Try
                    ExtraCountC = Integer.Parse(settingsRoot.Element(CallerVerifier.GetString2(-1143068869)).Value)
                Catch
                End Try
                Try
                    IsSingleTime = Boolean.Parse(settingsRoot.Element("singletime").Value)
                Catch
                End Try
                Try
                    IsFastInvoice = Boolean.Parse(settingsRoot.Element("repfastinvoiceparam").Value)
                Catch
                End Try
                Try
                    ShowCsi = Boolean.Parse(settingsRoot.Element("repshowcsi1param").Value)
                Catch
                End Try
                Try
                    IsVoided = Boolean.Parse(settingsRoot.Element("cdqc").Value)
                Catch
                End Try
                Try
                    IsLocked = Boolean.Parse(settingsRoot.Element("mqtyparam").Value)
                Catch
                End Try
                Try
                    IsOrdered = Boolean.Parse(settingsRoot.Element("mordersp").Value)
                Catch
                End Try
                Try
                    IsSynced = Boolean.Parse(settingsRoot.Element("PriceNamesParam").Value)
                Catch
                End Try
                Try
                    IsPriceEnabled = Boolean.Parse(settingsRoot.Element("rePricesIsEnable").Value)
                Catch
                End Try
                Try
                    FlagA = Boolean.Parse(settingsRoot.Element("IsStorageParam").Value)
                Catch
                End Try
                Try
                    ObjectNameIndex = Integer.Parse(settingsRoot.Element("repObjectName").Value)
                Catch
                End Try
                Try
                    AuthCode = settingsRoot.Element("repCurrentPriceHistory").Value
                Catch
                End Try
                Try
                    CountDiscounted = Integer.Parse(settingsRoot.Element("rlvbPiNumber").Value)
                Catch
                End Try
                Try
                    SyncDayCount = Integer.Parse(settingsRoot.Element("SepDayCount").Value)
                Catch
                End Try
                Try
                    ParsedNumber = CInt(AppHelper.ParseIntOrNull(settingsRoot.Element("NuaryNumber").Value))
                Catch
                End Try
                Try
                    WaitingCount = Integer.Parse(settingsRoot.Element("rewaitingparam").Value)
                Catch
                End Try
                Try
                    CountScanned = Integer.Parse(settingsRoot.Element("rehasusedparam").Value)
                Catch
                End Try
                Try
                    IsFixed = Boolean.Parse(settingsRoot.Element("IsFix").Value)
                Catch
                End Try
                ' A missing ShowPriceWareHouse element, or text other than True or False, leaves
                ' PriceSourceCaption as it was, and loading continues.
                Try
                If Boolean.Parse(settingsRoot.Element("ShowPriceWareHouse").Value) Then
                    '--- اگر قیمت فروش انبار را نشان بده
                    PriceSourceCaption = "استفاده از قیمت فروش پیشفرض"
                Else
                    PriceSourceCaption = "استفاده از قیمت تمام شده کالا"
                End If
                Catch
                End Try
                Try
                    ' These three sizes feed the edit layout applied after the font reads. A
                    ' missing one keeps its earlier value, and the layout step still applies it.
                    SearchEditWidth = Integer.Parse(settingsRoot.Element("txtWareHousewidth").Value)
                Catch
                End Try
                Try
                    TitleEditWidth = Integer.Parse(settingsRoot.Element("txtPricewidth").Value)
                Catch
                End Try
                Try
                    EditHeight = Integer.Parse(settingsRoot.Element("elementheight").Value)
                Catch
                End Try
                Try
                    ' All three edit fonts come from the same fontsize element, each in its own
                    ' Try and each with its own Font instance, in the fixed face IRANSans. The
                    ' integer is widened to the single-precision size the Font constructor takes,
                    ' which it measures in points. Example: fontsize 11 gives an 11-point font.
                    SearchEdit.Font = New System.Drawing.Font("IRANSans", Integer.Parse(settingsRoot.Element("fontsize").Value))
                Catch
                End Try
                Try
                    TitleEdit.Font = New System.Drawing.Font("IRANSans", Integer.Parse(settingsRoot.Element("fontsize").Value))
                Catch
                End Try
                Try
                    CodeEdit.Font = New System.Drawing.Font("IRANSans", Integer.Parse(settingsRoot.Element("fontsize").Value))
                Catch
                End Try
                ' These assignments always run, using whatever SearchEditWidth, TitleEditWidth and
                ' EditHeight hold after the reads above. TitleEdit is placed 3 pixels past the
                ' search box width: SearchEditWidth 200 gives SearchEdit.Width 200 and
                ' TitleEdit.Left 203. All three edits get the same height.
                SearchEdit.Width = SearchEditWidth
                TitleEdit.Left = SearchEditWidth + 3
                TitleEdit.Width = TitleEditWidth
                TitleEdit.Height = EditHeight
                SearchEdit.Height = EditHeight
                CodeEdit.Height = EditHeight
                Try
                    ' CChar keeps only the first character of the text, so "ab" sets SeparatorChar
                    ' to 'a'.
                    SeparatorChar = CChar(settingsRoot.Element("creditchar").Value)
                Catch
                End Try
                Try
                    OptionA = Boolean.Parse(settingsRoot.Element("MaximumValueParam").Value)
                Catch
                End Try
                Try
                    CountAA = Integer.Parse(settingsRoot.Element("selectedvaluescount").Value)
                Catch
                End Try
                Try
                    CountAB = Integer.Parse(settingsRoot.Element("mandemapparamone").Value)
                Catch
                End Try
                Try
                    ReceiptFooter = settingsRoot.Element("mandemapwhereone").Value
                Catch
                End Try
                Try
                    BalanceYearValue = settingsRoot.Element("mandeearparam").Value
                Catch
                End Try
                Try
                    PaddingValue = Integer.Parse(settingsRoot.Element("listmanualyearvalue").Value)
                Catch
                End Try
                Try
                    SaleListValue = settingsRoot.Element("repsalelistparams").Value
                Catch
                End Try
                Try
                    SaleListYearsValue = settingsRoot.Element("repsalelistyearsparams").Value
                Catch
                End Try
                Try
                    TitleListHeight = Integer.Parse(settingsRoot.Element("ttlistheight").Value)
                Catch
                End Try
                Try
                    StartRegionFallback = Integer.Parse(settingsRoot.Element("startregionclienthsidefall").Value)
                Catch
                End Try
                Try
                    ListHeaderValue = settingsRoot.Element("listheaderparam").Value
                Catch
                End Try
                Try
                    ItalicState = settingsRoot.Element("italicstate").Value
                Catch
                End Try
                Try
                    SortB = Integer.Parse(settingsRoot.Element("keyfield0").Value)
                Catch
                End Try
                Try
                    SortC = Integer.Parse(settingsRoot.Element("keyfield1").Value)
                Catch
                End Try
                Try
                    ' keyfield-1 is a literal element name that contains a hyphen, which XML
                    ' allows; it is not an index expression.
                    SortA = Integer.Parse(settingsRoot.Element("keyfield-1").Value)
                Catch
                End Try
                Try
                    FilterA = settingsRoot.Element("tableone").Value
                Catch
                End Try
                Try
                    FilterB = settingsRoot.Element("tabletwo").Value
                Catch
                End Try
                Try
                    FilterC = settingsRoot.Element("substraction").Value
                Catch
                End Try
                Try
                    UpdateCoi = Boolean.Parse(settingsRoot.Element("UpdateCoi").Value)
                Catch
                End Try
                Try
                    SortE = Integer.Parse(settingsRoot.Element("ScaleFactory").Value)
                Catch
                End Try
                Try
                    SortF = Integer.Parse(settingsRoot.Element("cldescription").Value)
                Catch
                End Try
                Try
                    SortD = Integer.Parse(settingsRoot.Element("clsumcalendertypenone").Value)
                Catch
                End Try
                Try
                    FilterD = settingsRoot.Element("tablethree").Value
                Catch
                End Try
                Try
                    FilterE = settingsRoot.Element("tltxt").Value
                Catch
                End Try
                Try
                    FilterF = settingsRoot.Element("tbkb1").Value
                Catch
                End Try
                Try
                    ExistsFlag = Boolean.Parse(settingsRoot.Element("IsExists").Value)
                Catch
                End Try
                Try
                    SortG = Integer.Parse(settingsRoot.Element("FolderExists").Value)
                Catch
                End Try
                Try
                    SortH = Integer.Parse(settingsRoot.Element("CoI").Value)
                Catch
                End Try
                Try
                    PriceForCustomer = Boolean.Parse(settingsRoot.Element("pricecustomer").Value)
                Catch
                End Try
                Try
                    DateFormat = settingsRoot.Element("MainLevel").Value
                Catch
                End Try
                Try
                    SelectedItemIndex = Integer.Parse(settingsRoot.Element("selecteditemindex").Value)
                Catch
                End Try
                Try
                    StartRegionIndex = Integer.Parse(settingsRoot.Element("startregionclienthsideindex").Value)
                Catch
                End Try
                Try
                    AmountSlotX = Integer.Parse(settingsRoot.Element("report").Value)
                Catch
                End Try
                Try
                    AmountSlotY = Integer.Parse(settingsRoot.Element("printrowcount").Value)
                Catch
                End Try
                Try
                    ValueA = settingsRoot.Element("tablefour").Value
                Catch
                End Try
                Try
                    ValueB = settingsRoot.Element("searchvaluecountparam").Value
                Catch
                End Try
                Try
                    ValueC = settingsRoot.Element("linkstr").Value
                Catch
                End Try
                Try
                    ValueD = settingsRoot.Element("liststr").Value
                Catch
                End Try
                Try
                    ValueE = settingsRoot.Element("valuestr").Value
                Catch
                End Try
                Try
                    ValueF = settingsRoot.Element("dbname").Value
                Catch
                End Try
                Try
                    ValueG = settingsRoot.Element("ConnectionParams").Value
                Catch
                End Try
                Try
                    ValueH = settingsRoot.Element("sp").Value
                Catch
                End Try
                Try
                    ValueI = settingsRoot.Element("param").Value
                Catch
                End Try
                Try
                    ValueJ = settingsRoot.Element("timeval").Value
                Catch
                End Try
                Try
                    ValueK = settingsRoot.Element("dbnameconnectionstring").Value
                Catch
                End Try
                Try
                    ValueL = settingsRoot.Element("Password").Value
                Catch
                End Try
                Try
                    ValueM = settingsRoot.Element("supportsqlbackup").Value
                Catch
                End Try
                Try
                    ValueN = settingsRoot.Element("manualcommandparam").Value
                Catch
                End Try
                Try
                    ValueO = settingsRoot.Element("logicsearchparam").Value
                Catch
                End Try
                Try
                    ValueP = settingsRoot.Element("Captions").Value
                Catch
                End Try
                Try
                    ValueQ = settingsRoot.Element("stringtitlechart").Value
                Catch
                End Try
                Try
                    ValueR = settingsRoot.Element("DateSentParams").Value
                Catch
                End Try
                Try
                    ' NumberA to NumberF and IdA to IdE are only stored; none of them changes a
                    ' control in this method.
                    NumberA = Integer.Parse(settingsRoot.Element("txtWareHousesetleft").Value)
                Catch
                End Try
                Try
                    NumberB = Integer.Parse(settingsRoot.Element("txtPricesetleft").Value)
                Catch
                End Try
                Try
                    NumberC = Integer.Parse(settingsRoot.Element("txtCountInvoicelocationsyspoidhsource").Value)
                Catch
                End Try
                Try
                    NumberD = Integer.Parse(settingsRoot.Element("chartheightinputparam").Value)
                Catch
                End Try
                Try
                    NumberE = Integer.Parse(settingsRoot.Element("searchvaluewidthparam").Value)
                Catch
                End Try
                Try
                    NumberF = Integer.Parse(settingsRoot.Element("tltxtFieldNumberparam").Value)
                Catch
                End Try
                Try
                    LabelA = settingsRoot.Element("widthhtmlelement").Value
                Catch
                End Try
                Try
                    LabelB = settingsRoot.Element("tbt").Value
                Catch
                End Try
                Try
                    IdA = Integer.Parse(settingsRoot.Element("optiontagcharinnerhtml").Value)
                Catch
                End Try
                Try
                    IdB = Integer.Parse(settingsRoot.Element("tblparamscoi").Value)
                Catch
                End Try
                Try
                    IdD = Integer.Parse(settingsRoot.Element("cltaatranc").Value)
                Catch
                End Try
                Try
                    IdE = Integer.Parse(settingsRoot.Element("clUserLevel").Value)
                Catch
                End Try
                Try
                    IdC = Integer.Parse(settingsRoot.Element("cltransc").Value)
                Catch
                End Try
                Try
                    PathA = settingsRoot.Element("wlhe").Value
                Catch
                End Try
                Try
                    PathB = settingsRoot.Element("wlhtmlhtml").Value
                Catch
                End Try
                Try
                    PathC = settingsRoot.Element("htmljoinreflectionlisttostring").Value
                Catch
                End Try
                Try
                    PathD = settingsRoot.Element("povphone1").Value
                Catch
                End Try
                Try
                    PathE = settingsRoot.Element("rspovphone1").Value
                Catch
                End Try
                Try
                    PathF = settingsRoot.Element("rspovphone2").Value
                Catch
                End Try
                Try
                    PathG = settingsRoot.Element("povunitcode").Value
                Catch
                End Try
                Try
                    PathH = settingsRoot.Element("uherd21").Value
                Catch
                End Try
                Try
                    PathI = settingsRoot.Element("Priority").Value
                Catch
                End Try
                Try
                    PathJ = settingsRoot.Element("shopidericloudtelegramnameparams").Value
                Catch
                End Try
                Try
                    PathK = settingsRoot.Element("sendtelegramibtblname").Value
                Catch
                End Try
                Try
                    PathL = settingsRoot.Element("repparam1").Value
                Catch
                End Try
                Try
                    PathM = settingsRoot.Element("coilinkrefrence").Value
                Catch
                End Try
                Try
                    PathN = settingsRoot.Element("cmd").Value
                Catch
                End Try
                Try
                    PathO = settingsRoot.Element("sortvaluesparam").Value
                Catch
                End Try
                Try
                    PathP = settingsRoot.Element("tloperationReferenceID").Value
                Catch
                End Try
                Try
                    PathQ = settingsRoot.Element("clsphare").Value
                Catch
                End Try
                Try
                    PathR = settingsRoot.Element("clsprodiffcount").Value
                Catch
                End Try
                Try
                    FarsiProductName = settingsRoot.Element("farsiprodname").Value
                Catch
                End Try
                Try
                    CtNameColumn = settingsRoot.Element("clctName").Value
                Catch
                End Try
                Try
                    ProductDiffTile = Integer.Parse(settingsRoot.Element("tlprodiff").Value)
                Catch
                End Try
                Try
                    ImageGeneratorActive = Boolean.Parse(settingsRoot.Element("ImageGeneratorActive").Value)
                Catch
                End Try
                Try
                    LayoutViewLoading = Integer.Parse(settingsRoot.Element("layoutviewloadingparam").Value)
                Catch
                End Try
                Try
                    InputItemRowHeight = Boolean.Parse(settingsRoot.Element("inputitemrowheightparams").Value)
                Catch
                End Try
                Try
                    AllowCommand = Boolean.Parse(settingsRoot.Element("AllowCommand").Value)
                Catch
                End Try
                Try
                    ShowDiscount = Boolean.Parse(settingsRoot.Element("InputOptionParams").Value)
                Catch
                End Try
                Try
                    PageIndex = AppHelper.ParseIntOrDefault(settingsRoot.Element("FfftirsParams").Value)
                Catch
                End Try
                Try
                    ' SoftwarePriceIdList is parsed as a single integer, so list-like text such as
                    ' "1,2" throws and leaves TotalTicks unchanged.
                    TotalTicks = Integer.Parse(settingsRoot.Element("SoftwarePriceIdList").Value)
                Catch
                End Try
                Try
                    CountD = Integer.Parse(settingsRoot.Element("TableUserID").Value)
                Catch
                End Try
                Try
                    CountE = Integer.Parse(settingsRoot.Element("listaplastoreid").Value)
                Catch
                End Try
                Try
                    CountF = Integer.Parse(settingsRoot.Element("NodeFailCount").Value)
                Catch
                End Try
                Try
                    TextG = settingsRoot.Element("bs").Value
                Catch
                End Try
                Try
                    TextH = settingsRoot.Element("ref").Value
                Catch
                End Try
                Try
                    TextI = settingsRoot.Element("dlg").Value
                Catch
                End Try
                Try
                    ImageNoBackground = Boolean.Parse(settingsRoot.Element("ImageNoBackground").Value)
                Catch
                End Try
                Try
                    ClientNamePrintIndex = CInt(AppHelper.ParseIntOrNull(settingsRoot.Element("ClientNamePrintIndex").Value))
                Catch
                End Try
                Try
                    HardwareDescription = settingsRoot.Element("HardwareDescription").Value
                Catch
                End Try
                Try
                    ' Every ',' is turned into '.' before Convert.ToDecimal parses with the
                    ' invariant culture; "1.5" and "1,5" both give 1.5. Unlike the other reads,
                    ' a failure here sets DefaultAmount to 0 instead of keeping its previous
                    ' value.
                    DefaultAmount = Convert.ToDecimal(settingsRoot.Element("ScaleFactor").Value.ToString.Replace(","c, "."c), System.Globalization.CultureInfo.InvariantCulture)
                Catch
                    DefaultAmount = 0
                End Try
                Try
                    DynamicImage = Boolean.Parse(settingsRoot.Element("DynamicImageParams").Value)
                Catch
                End Try
                Try
                    FilterG = settingsRoot.Element("ConditionReportPrice").Value
                Catch
                End Try
                Try
                    ListUnfixedHeight = AppHelper.ParseIntOrDefault(settingsRoot.Element("listUnFixheight").Value)
                Catch
                End Try
                Try
                    LogMessage = settingsRoot.Element("clPurposeName").Value
                Catch
                End Try
                Try
                    PaymentReference = settingsRoot.Element("repsearchstrampersand").Value
                Catch
                End Try
                Try
                    SmsValue = settingsRoot.Element("sendsmsparam").Value
                Catch
                End Try
                Try
                    TotalsValue = settingsRoot.Element("TotalsParam").Value
                Catch
                End Try
                Try
                    ' mOrderByTotalElementCount is the last value taken from the XML; the values
                    ' after it come from the registry.
                    OrderByTotalCount = Integer.Parse(settingsRoot.Element("mOrderByTotalElementCount").Value)
                Catch
                End Try
                ' These last three values come from DataAccess.SettingsKey, not from the XML.
                ' GetValue returns the given default, empty text or False, when the name is
                ' absent. The reads sit outside any inner Try, so a registry failure reaches the
                ' outer Catch.
                UserFullName = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143065984), String.Empty)
                CopyKeywords = DataAccess.SettingsKey.GetValue("ParamCopyKeywords", False)
                UserMobile = DataAccess.SettingsKey.GetValue("SoftwareUserMobileCorrect", String.Empty)
            End If
        Catch ex As Exception
            ' The outer Catch shows one error box with the exception message appended. Settings
            ' read before the failure keep their new values, and the rest keep their old ones.
            XtraMessageBox.Show("خطا در تنظیمات اولیهبههنگام بارگزاری فرم" & ex.Message.ToString, TranslationModule.Translate("توجه"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The slot builders run in this order on every way out of the method: a normal finish,
            ' the Returns above, a skipped load when StoreName is empty, and an error caught
            ' above. They therefore work with whatever settings were applied by then.
            BuildFirstSlotEntries()
            BuildSecondSlotEntries()
        End Try
    End Sub

End Class
