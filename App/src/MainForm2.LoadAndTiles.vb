' Builds the main form's tile panels from attribute-value and web-shop group queries, opens the
' group picker, sets up a weighing scale, and runs the form's load and close sequences. Each tile
' renderer picks a panel by a mode value and clears or rebuilds it. It then reads rows through the
' SQL client reader when DataAccess.IsDirty is set and through the OleDb reader otherwise, adding
' one button per row. DataAccess.ControlTypeName holds the query text for each lookup, so a later
' call overwrites what an earlier one left there. OnFormLoad opens ports and reads settings, and
' ReleaseResources releases the same devices under the same registry conditions when the form
' closes.
Imports DevExpress
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' Passed to ProcessingState.RenameAndGetName when the form closes; only a non-empty value
    ''' triggers the call.
    ''' </summary>
    Public PendingFileName As String
    Public TileSize As Integer
    ''' <summary>
    ''' Mode values passed to GetPanelByMode; the value 7 makes a renderer call RebuildButtons2
    ''' instead of clearing the panel, and decides whether the results page is hidden or shown.
    ''' </summary>
    Private _textMode, _groupMode As Integer
    Private _attributeMode As Integer
    ''' <summary>
    ''' Semicolon-separated product ids; RenderGroupTiles turns them into a quoted SQL IN list and
    ''' skips the query when the text is empty.
    ''' </summary>
    Private _productIds As String
    Public TileStyle, TileTopText, TileBottomText As String
    Public StartupDocumentId As Integer
    Public DecimalPlaces As Integer
    ''' <summary>
    ''' When set, load opens the display port and shows the welcome message, and close disposes
    ''' CustomerDisplay.
    ''' </summary>
    Public UsePoleDisplay As Boolean
    ''' <summary>
    ''' Together with HasPendingOrders, decides whether RenderSearchTiles queries web-shop groups.
    ''' </summary>
    Private _webShopEnabled As Boolean
    ''' <summary>
    ''' Filled by LoadCategoryIds from the scsa setting, with commas in place of semicolons;
    ''' _categoryIds holds the parsed integers.
    ''' </summary>
    Private _categoryIdsText As String
    Private _categoryIds As List(Of Integer)
    ''' <summary>
    ''' Labels read from registry settings during load, each falling back to "Default" when its
    ''' value is absent.
    ''' </summary>
    Private _receiptText, _groupText, _tableText, _senderText As String


    ''' <summary>
    ''' Fills the attribute panel with one tile per active attribute value of the products in
    ''' _productIds; clicking a tile calls ResetSelection.
    ''' </summary>
    Private Sub RenderGroupTiles(sender As Object, e As EventArgs)

        Try
            ' The chosen panel is kept in _buttonPanel, which the Finally block resumes even after
            ' an error.
            _buttonPanel = GetPanelByMode(CByte(_attributeMode))
            _buttonPanel.SuspendLayout()
            If _attributeMode = 7 Then
                RebuildButtons2()
            Else
                _buttonPanel.SuspendLayout()
                _buttonPanel.Controls.Clear()
                _buttonPanel.ResumeLayout()
            End If

            ' An empty id list leaves the panel cleared and runs no query.
            If _productIds.Length > 0 Then
                ' Builds a quoted IN list: "12;15" becomes "('12','15')", which is concatenated
                ' into the SQL text.
                Dim dispid As String = String.Format("('{0}')", _productIds.Replace(";", "','"))
                ' IsDirty selects the SQL client path; otherwise the OleDb path queries the same
                ' columns from the ecommerce_product_attribute_value table name.
                If DataAccess.IsDirty Then
                    DataAccess.ControlTypeName = "select id, product_id, value_name as name, value_code from ecommerce_product_attribute_values where status = 1 and product_id in " & dispid & ";"
                    Dim dr1 As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If dr1.HasRows Then
                            Do While dr1.Read
                                ' The tile id is FormatAmount of the row id with value_code and
                                ' DecimalPlaces; top and bottom captions come from PickLabel keyed
                                ' by product_id.
                                ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(dr1("id")), DecimalPlaces, CDec(dr1("value_code"))), CStr(dr1("name")), TileSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(dr1("product_id")), TileTopText), PickLabel(CInt(dr1("product_id")), TileBottomText), String.Empty, 7, Nothing)
                            Loop
                        End If
                    Finally
                        ' Closing in Finally releases the reader even when a row conversion throws
                        ' mid-loop.
                        dr1.Close() : dr1 = Nothing
                    End Try
                Else
                    DataAccess.ControlTypeName = "select id, product_id, value_name as name, value_code from ecommerce_product_attribute_value where status = 1 and product_id in " & dispid & ";"
                    Dim dr2 As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If dr2.HasRows Then
                            Do While dr2.Read
                                ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(dr2("id")), DecimalPlaces, CDec(dr2("value_code"))), CStr(dr2("name")), TileSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(dr2("product_id")), TileTopText), PickLabel(CInt(dr2("product_id")), TileBottomText), String.Empty, 7, Nothing)
                            Loop
                        End If
                    Finally
                        dr2.Close() : dr2 = Nothing
                    End Try
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Komuniste ne nderua :" & ex.Message.ToString, TranslationModule.Translate("MENYJA KRYESORE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' In mode 7 the results page is hidden after rendering; then layout resumes and focus
            ' returns to the search box.
            If _attributeMode = 7 Then SetResultsPageVisible(False)
            ' Balances the SuspendLayout taken right after the panel was chosen; the
            ' Suspend/Resume pair around Clear is separate.
            _buttonPanel.ResumeLayout()
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when ecommerce_class has a row whose web_id equals AppDataFolderName and whose
    ''' id is above zero; no row, an id of 0 or any query error gives False.
    ''' </summary>
    Private Function HasPendingOrders() As Boolean
        Try
            ' Single quotes in the folder name are doubled so the SQL literal stays intact, e.g.
            ' a'b becomes a''b.
            DataAccess.ControlTypeName = "select top 1 id from  ecommerce_class where web_id = '" & DataAccess.AppDataFolderName.Replace("'", "''") & "';"
            Dim found As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If found > 0 Then Return True
            Return False
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Fills the group panel with the web-shop groups whose class web_id matches AppDataFolderName;
    ''' clicking a tile calls OpenDetailForm.
    ''' </summary>
    Private Sub RenderSearchTiles(sender As Object, e As EventArgs)
        Try
            _buttonPanel = GetPanelByMode(CByte(_groupMode))
            _buttonPanel.SuspendLayout()
            If _groupMode = 7 Then
                RebuildButtons2()
            Else
                _buttonPanel.SuspendLayout()
                _buttonPanel.Controls.Clear()
                _buttonPanel.ResumeLayout()
            End If

            ' VB's And evaluates both sides, so HasPendingOrders runs its query even when
            ' _webShopEnabled is False; tiles are added only when both are True.
            If _webShopEnabled And HasPendingOrders() Then
                ' The query is set once and reused by both reader branches; websitegroup is the
                ' class web_id converted to text and trimmed, and it is passed to each tile.
                DataAccess.ControlTypeName = "select grupi.id as id, grupi.name as name, RTRIM(LTRIM(CONVERT(VARCHAR, klasa.web_id))) as websitegroup from " & DataAccess.BuildQualifiedPath("ecommerce_group", "Docs") & " as grupi inner join ecommerce_class as klasa on grupi.ecommerce_class_id = klasa.id where klasa.web_id = '" & DataAccess.AppDataFolderName.Replace("'", "''") & "'"

                If DataAccess.IsDirty Then
                    Dim dr1 As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If dr1.HasRows Then
                            Do While dr1.Read
                                ProcessingState.AddButton(_buttonPanel, CStr(dr1("id")), CStr(dr1("name")), TileSize, TileWidth, TileHeight, AddressOf OpenDetailForm, AllowEdit, TileStyle, TileTopText, TileBottomText, CStr(dr1("websitegroup")), 7, Nothing)
                            Loop
                        End If
                    Finally
                        dr1.Close() : dr1 = Nothing
                    End Try
                Else
                    Dim dr2 As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If dr2.HasRows Then
                            Do While dr2.Read
                                ProcessingState.AddButton(_buttonPanel, CStr(dr2("id")), CStr(dr2("name")), TileSize, TileWidth, TileHeight, AddressOf OpenDetailForm, AllowEdit, TileStyle, TileTopText, TileBottomText, CStr(dr2("websitegroup")), 7, Nothing)
                            Loop
                        End If
                    Finally
                        dr2.Close() : dr2 = Nothing
                    End Try
                End If

            End If
        Catch ex As Exception
            XtraMessageBox.Show("Komuniste ne nderua :" & ex.Message.ToString, TranslationModule.Translate("MENYJA KRYESORE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Unlike RenderGroupTiles, this does not move focus to the search box.
            If _groupMode = 7 Then SetResultsPageVisible(False)
            _buttonPanel.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the groups SelectionForm as an owned form unless FormLauncher.ActivateOwnedForm
    ''' returns True for "FormInk".
    ''' </summary>
    Private Sub OpenSubForm(sender As Object, e As EventArgs)
        Try
            Try
                If FormLauncher.ActivateOwnedForm(Me, "FormInk") = False Then
                    ' Lists every group joined to its class, with the group's own web_id.
                    DataAccess.ControlTypeName = "select grupi.id as id, grupi.name as name, grupi.web_id as web_id from " & DataAccess.BuildQualifiedPath("ecommerce_class", "Docs") & " as klasa inner join " & DataAccess.BuildQualifiedPath("ecommerce_group", "Docs") & " as grupi on grupi.ecommerce_class_id = klasa.id"
                    Dim ss As New SelectionForm("Grupet", DataAccess.ControlTypeName, "Grupet", 1)
                    ' As an owned form it stays above this form and closes along with it.
                    MyBase.AddOwnedForm(ss)
                    ss.Show()
                End If
            Catch ex As Exception
                XtraMessageBox.Show("Komuniste ne nderua :" & ex.Message.ToString, TranslationModule.Translate("MENYJA KRYESORE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            ' Errors while opening the list are reported, and then the results page is not shown
            ' in mode 7.
            If _groupMode = 7 Then SetResultsPageVisible(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Click handler that copies the clicked button's caption into
    ''' ProcessingState.PrimaryRecord.SelectedText.
    ''' </summary>
    Private Sub SaveButtonText(sender As Object, e As EventArgs)
        Try
            ' The sender is converted to SimpleButton implicitly; a sender of another type throws
            ' and is reported by the Catch.
            Dim btn As SimpleButton = sender
            ProcessingState.PrimaryRecord.SelectedText = btn.Text
        Catch ex As Exception
            XtraMessageBox.Show("Komuniste ne nderua :" & ex.Message.ToString, TranslationModule.Translate("MENYJA KRYESORE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally also runs after an error, so in mode 7 the results page is shown either
            ' way.
            If _textMode = 7 Then SetResultsPageVisible(True)
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Creates and opens the weighing scale from registry settings; OnFormLoad calls it only when a
    ''' port name is set and modelid is above -1.
    ''' </summary>
    Private Sub InitScale()
        Try
            ' modelid, which defaults to -1, is converted to ScaleMode.
            ScaleDevice = New WeighingScale(CType(Convert.ToInt32(DataAccess.SettingsKey.GetValue("modelid", -1)), ScaleMode))
            ScaleDevice.GetPort().PortName = DataAccess.SettingsKey.GetValue("akpp", String.Empty)
            ' The three divisors come from acpbdp, acpwt and acprt, each defaulting to 0 when
            ' missing.
            ScaleDevice.SetWeightDivisor(Convert.ToInt32(DataAccess.SettingsKey.GetValue("acpbdp", "0")))
            ScaleDevice.SetQuantityDivisor(Convert.ToInt32(DataAccess.SettingsKey.GetValue("acpwt", "0")))
            ScaleDevice.SetAmountDivisor(Convert.ToInt32(DataAccess.SettingsKey.GetValue("acprt", "0")))
            ' The port name and divisors are set before ConfigurePort and OpenPort, so the port
            ' opens with them applied.
            ScaleDevice.ConfigurePort()
            ScaleDevice.OpenPort()
            ' Each value change pushes the current weight into TextEdit6 of the number entry form.
            ScaleDevice.AddValuesChangedHandler(Sub(s, args) SendScaleText())
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Gabimi gjate inicializimit te ekranit! " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Any error while writing the weight, such as the number entry form not being available, is
    ''' ignored without an alert.
    ''' </summary>
    Private Sub SendScaleText()
        Try
            ScaleDevice.SetControlText(ScaleDevice.GetWeight(), ServiceRegistry.GetNumberEntryForm().TextEdit6)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the form closes and releases resources in order: the pending file, pole display,
    ''' scale, current form and serial port. An exception stops the remaining steps, and the Finally
    ''' still clears the registered main form.
    ''' </summary>
    Private Sub ReleaseResources(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            If PendingFileName.Length > 0 Then
                ProcessingState.RenameAndGetName(PendingFileName, False)
            End If
            If UsePoleDisplay Then
                If CustomerDisplay IsNot Nothing Then CustomerDisplay.Dispose()
            End If
            ' Same condition OnFormLoad checks before InitScale, so the scale is closed only when
            ' its settings are present.
            If DataAccess.SettingsKey.GetValue("akpp", String.Empty).ToString.Length > 0 And Convert.ToInt32(DataAccess.SettingsKey.GetValue("modelid", -1)) > -1 Then
                ScaleDevice.ClosePort()
                ScaleDevice.Dispose()
            End If
            If ProcessingState.CurrentForm IsNot Nothing Then ProcessingState.CurrentForm.Dispose()
            If SerialPort IsNot Nothing Then
                If SerialPort.IsOpen Then SerialPort.Close()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Undoes the SetMainForm2(Me) done at the start of OnFormLoad.
            ServiceRegistry.SetMainForm2(Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Parses the scsa setting into _categoryIds; returns without change when the first code
    ''' character is "0".
    ''' </summary>
    Private Sub LoadCategoryIds()
        If FormLauncher.CodeChars(0) = "0" Then Return
        Try
            If DataAccess.SettingsKey.GetValue("scsa", String.Empty).ToString.Length > 0 Then
                ' Semicolons become commas, so "4;7,9" reads as "4,7,9" and parses to 4, 7 and 9.
                _categoryIdsText = DataAccess.SettingsKey.GetValue("scsa", String.Empty).ToString.Replace(";"c, ","c)
                ' An empty or non-numeric part, e.g. from a trailing separator, makes
                ' Integer.Parse throw; _categoryIdsText is then already updated while _categoryIds
                ' keeps its old value.
                _categoryIds = _categoryIdsText.Split(","c).Select(Function(part) Integer.Parse(part)).ToList()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(" Boot fail : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Registers the form, checks access and prepares navigation, ports and settings behind a wait
    ''' form. It always finishes with status, categories, title, translation and any pending
    ''' document before it closes the wait form and records the load time.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim startTime As DateTime = Now
        Try
            ServiceRegistry.SetMainForm2(Me)
            ' Close is not followed by Return, so the rest of the load still runs after the access
            ' message.
            If Not MainMenuHelper.IsFeatureAllowed(148, "AKPUS") Then
                XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Ju nuk keni akses te programi AKPUS:") & 148 & ", per te kontaktuar mundesite me dev shenoni kodin her e majte dhe e deri me sot ne kerkim te informatave." & AppHelper.AppInfo, TranslationModule.Translate("MENYJA KRYESORE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                MyBase.Close()
            End If
            Me.Text = DataAccess.RegistryRootName
            Busy = False
            ' The wait form shown here is closed in the Finally, so an error in between does not
            ' leave it open.
            XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            CountTotal = FormLauncher.LineCount
            CountTotal = FormLauncher.LineCount
            PopulateNavigation()
            StartSerialPort()
            ' In a single-line If, both calls after the colon belong to the Then part, so
            ' ShowWelcomeMessage runs only when the pole display is enabled.
            If UsePoleDisplay Then OpenDisplayPort() : ShowWelcomeMessage()
            RefreshReport()
            Try
                ' Scale errors are swallowed here so the remaining settings still load.
                If DataAccess.SettingsKey.GetValue("akpp", String.Empty).ToString.Length > 0 And Convert.ToInt32(DataAccess.SettingsKey.GetValue("modelid", -1)) > -1 Then InitScale()
            Catch
            End Try
            _receiptText = DataAccess.SettingsKey.GetValue("arstd", "Default")
            _groupText = DataAccess.SettingsKey.GetValue("agstd", "Default")
            _tableText = DataAccess.SettingsKey.GetValue("atbstd", "Default")
            _senderText = DataAccess.SettingsKey.GetValue("asedn", "Default")

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' These steps run even when the steps above failed.
            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
            LoadCategoryIds()
            UpdateTitle()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            LoadPendingReceipt()
            XtraSplashScreen.SplashScreenManager.CloseForm(False)
            _elapsed = Now.Subtract(startTime)
            ' Load time in seconds rounded to three places, e.g. 1.23456 shows as 1.235.
            AppHost.AppHost.AppHost().LoadTimeItem.Caption = Math.Round(_elapsed.TotalSeconds, 3).ToString
        End Try

        Try
            ' A separate Try, so configuration loading and the startup document run after the
            ' Finally above; their errors are ignored.
            If InvoiceModels.Status Is Nothing Then DataImporter.LoadConfiguration()
            ' A StartupDocumentId of zero or less skips opening a document.
            If StartupDocumentId > 0 Then ProcessingState.ShowOnScreen(StartupDocumentId, LogMessage, String.Empty, String.Empty, String.Empty)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' When SecondaryRecord has a document id, looks up its warehouse price row and opens the
    ''' groups list if the lookup returns text.
    ''' </summary>
    Private Sub LoadPendingReceipt()
        Try
            If ProcessingState.SecondaryRecord.DocumentId = 0 Then Return
            CachedText = "SELECT warehouse_id, item_id, price, vat_rate, unique_id, supplier_id FROM " & DataAccess.BuildQualifiedPath("if_warehouse_prices", "Docs") & " WHERE is_deleted = 0 AND id=" & CStr(ProcessingState.SecondaryRecord.DocumentId)
            ' The scalar result is stored in ControlTypeName; OpenSubForm then replaces it with
            ' its own groups query.
            DataAccess.ControlTypeName = DataAccess2.ExecuteScalarString(CachedText)
            If DataAccess.ControlTypeName.Length > 0 Then
                OpenSubForm()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
