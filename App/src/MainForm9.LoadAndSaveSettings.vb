' Drives a settings form bound to one database table. On load it checks access to feature 174,
' reads the table's schema, gathers the form's controls for that schema and fills them from one
' query result. Saving turns the same controls into one update script, runs it, and on success
' copies the control values into shared properties on FormLauncher. The load handler sets
' _selectedItem, _controlList, _currentName and _currentIndex, and the save reuses them, so a save
' depends on a completed load. Four buttons each open one owned child window, or bring back an
' open one when FormLauncher.ActivateOwnedForm finds it.
Partial Public NotInheritable Class MainForm9
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TextBox83 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBox84 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueBox3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueBox2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueBox1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueBox0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox21 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InputBox0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel0 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputBox1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputBox11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HistoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents textSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel12 As DevExpress.XtraEditors.LabelControl

    Private Sub RunConfigurationUpdate(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' The feature number 174 goes both to the permission check and into the denial
            ' message, so the two must be changed together; the message also shows
            ' AppHelper.AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(174, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No Posee Acceso al Módulo: ") & 174 & " " & AppHelper.AppInfo, TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The schema for _titleText drives everything after it: its KeyColumns build the
            ' record key and the schema decides which controls CollectFormControls gathers.
            _selectedItem = DataAccess2.GetTableSchema(_titleText)

            ' This check must come before BuildArrayValueList, which takes KeyColumns. With no key
            ' columns the form closes before any control is filled.
            If _selectedItem.KeyColumns Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No Hay configurada una Empresa para Facturacion Electronica."), TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' _currentName is set once here and passed unchanged to both FillControlsFromReader
            ' and BuildUpdateSql, so load and save target the same name.
            _currentName = CallerVerifier.GetString2(-1144475816)

            ResetState()

            ' This same control list sizes _itemList below and is handed to BuildUpdateSql at save
            ' time, so the order of loaded values and saved values stays the same.
            _controlList = GridHelper.CollectFormControls(Me, _selectedItem)

            ' DataAccess.BaseUrl is shared state outside this form. It first gets a fixed prefix
            ' joined to _titleText, and it is replaced by a second fixed value only when
            ' ExecuteScalarInt on it returns 0.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144325981) & _titleText

            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1142040617)
            End If

            ' The index 1 is kept in _currentIndex and sent again to BuildUpdateSql, so saving
            ' addresses the same position that was loaded.
            _currentIndex = 1

            _currentKey = SqlClauseBuilder.BuildArrayValueList(_titleText, _selectedItem.KeyColumns, True)

            ' One blank string per collected control. For example, 40 collected controls give a
            ' 40-entry list that FillControlsFromReader then fills by position.
            _itemList = DataAccess.CreateBlankStrings(_controlList.Count)

            DataAccess2.FillControlsFromReader(_itemList, _currentKey, _currentName, _currentIndex, String.Empty, 10, Nothing)

            ' _isLoaded is True only while FillControlValues writes the loaded values into the
            ' controls. If that call throws, control jumps to Catch and the flag is not set back
            ' to False.
            _isLoaded = True

            GridHelper.FillControlValues(0, Me, _controlList, _itemList)

            _isLoaded = False

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translation runs in Finally, so captions are translated even after an error or after
            ' the early Exit Sub when the schema has no key columns.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try

    End Sub

    Private Sub ResetState()

        Try

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Cerrar Formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub CloseOnClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Close()

    End Sub

    ''' <summary>
    ''' Any exception raised inside is shown in a message box and turned into False, and
    ''' SaveSettings then stops before any SQL is built.
    ''' </summary>
    Private Function TryValidate() As Boolean

        Try

            Return True

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Grabación de registros
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SaveSettings(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If TryValidate() = False Then Exit Sub


            ' The list holds a single script, the update built from the current control values
            ' with the same name, schema, control list and index used at load.
            Dim tqs As New List(Of String)

            tqs.Add(CStr(DataAccess2.BuildUpdateSql(Me, _titleText, _currentName, _selectedItem, _controlList, _currentIndex, Nothing, Nothing, String.Empty, False, String.Empty)))


            ' The FormLauncher values are refreshed only when the script run reports True, so they
            ' reflect a stored save. A False result shows the "nothing to save" alert instead, and
            ' the shared values keep what they had before.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, tqs, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then

                ' Each property receives the control's text as it is after the save. Later edits
                ' on the form do not reach FormLauncher until the next successful save.
                FormLauncher.CustomerCode = TextBox33.Text
                FormLauncher.CustomerName = TextBox31.Text
                FormLauncher.ContactEmail = TextBox39.Text
                FormLauncher.ContactPhone = TextBox35.Text
                FormLauncher.AddressLine = TextBox37.Text
                FormLauncher.CityName = TextBox43.Text
                FormLauncher.PostalCode = TextBox48.Text
                FormLauncher.CountryCode = TextBox44.Text
                FormLauncher.CurrencyCode = textSearch.Text
                FormLauncher.IsExported = CheckBox42.Checked

                FormLauncher.ProductCode = InputBox1.Text
                FormLauncher.ProductName = TextBox23.Text
                FormLauncher.SupplierCode = InputBox0.Text
                FormLauncher.SupplierName = TextBox15.Text
                FormLauncher.LocationCode = TextBox17.Text
                FormLauncher.BatchNumber = TextBox24.Text
                FormLauncher.WarehouseCode = TextBox19.Text

                FormLauncher.SerialNumber = InputBox11.Text
                FormLauncher.Remarks = TextBox28.Text
                ' ItemCodes slots 0 to 19 map to the fields top to bottom, left column first. ValueBox0 to
                ' ValueBox3 fill 0 to 3, SourceBox and TextBox84 to TextBox70 fill 4 to 19. Reordering
                ' these lines moves values between slots.
                FormLauncher.ItemCodes(0) = ValueBox0.Text
                FormLauncher.ItemCodes(1) = ValueBox1.Text
                FormLauncher.ItemCodes(2) = ValueBox2.Text
                FormLauncher.ItemCodes(3) = ValueBox3.Text


                FormLauncher.ItemCodes(4) = SourceBox.Text
                FormLauncher.ItemCodes(5) = TextBox84.Text
                FormLauncher.ItemCodes(6) = TextBox83.Text
                FormLauncher.ItemCodes(7) = TextBox82.Text
                FormLauncher.ItemCodes(8) = TextBox81.Text
                FormLauncher.ItemCodes(9) = TextBox80.Text
                FormLauncher.ItemCodes(10) = TextBox79.Text
                FormLauncher.ItemCodes(11) = TextBox78.Text


                FormLauncher.ItemCodes(12) = TextBox77.Text
                FormLauncher.ItemCodes(13) = TextBox76.Text
                FormLauncher.ItemCodes(14) = TextBox75.Text
                FormLauncher.ItemCodes(15) = TextBox74.Text

                FormLauncher.ItemCodes(16) = TextBox73.Text
                FormLauncher.ItemCodes(17) = TextBox72.Text
                FormLauncher.ItemCodes(18) = TextBox71.Text
                FormLauncher.ItemCodes(19) = TextBox70.Text


                ' The debug notice appears only when the stored ModoDebug value equals 1. With no
                ' stored value the default False is used, which does not equal 1.
                If DataAccess.RegistryStore.GetValue("ModoDebug", False) = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                End If

            Else

                GridHelper.ShowTimedAlert(TranslationModule.Translate("No Hay Nada Que Grabar"), 10000)

            End If


        Catch ex As Exception
            ' Errors in the save path show as a timed alert for 10000 rather than the message box
            ' the other handlers use, and the FormLauncher values already copied before the
            ' failure stay as written.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' The wait form is shown first. ActivateOwnedForm with key "05" returns False only when no
    ''' matching owned window is found, and only then is a new BrowseGridForm created, attached as
    ''' an owned form of this window and shown without blocking.
    ''' </summary>
    Private Sub OpenDetailDialog(sender As Object, e As EventArgs) Handles DetailButton.Click
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, "05") = False Then
                Dim frm_proc As New BrowseGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(frm_proc)
                frm_proc.Show()
            End If

        Catch ex As Exception
            ' The wait form is closed before the error message box is shown, so the message does
            ' not appear while it is still open.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The wait form is closed in Finally, so it also closes when creating the window
            ' throws. That exception is shown to the user.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' TextBox24's text is used twice: appended after a translated caption and a second fixed
    ''' string to make the title, and passed on as its own argument. An empty box gives a title made
    ''' of the two fixed parts only.
    ''' </summary>
    Private Sub OpenLookup(sender As Object, e As EventArgs) Handles LookupButton.Click

        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142040678)) & CallerVerifier.GetString2(-1141931861) & TextBox24.Text, CallerVerifier.GetString2(-1144447147), CallerVerifier.GetString2(-1144101327), TextBox24.Text, Nothing, 350, 600, String.Empty, Nothing, 70)

    End Sub

    ''' <summary>
    ''' Same pattern as OpenDetailDialog, under key "08" with a GridEditorForm4. Its last
    ''' constructor argument is False, where the others pass Nothing.
    ''' </summary>
    Private Sub OpenFilterDialog(sender As Object, e As EventArgs) Handles FilterButton.Click

        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, "08") = False Then
                Dim frm_proc As New GridEditorForm4(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, False)
                Me.AddOwnedForm(frm_proc)
                frm_proc.Show()
            End If

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern under key "09", opening a RecordListForm14 with the same first six constructor
    ''' arguments as the other dialogs.
    ''' </summary>
    Private Sub OpenGridDialog(sender As Object, e As EventArgs) Handles GridButton.Click
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, "09") = False Then
                Dim frm_proc As New RecordListForm14(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(frm_proc)
                frm_proc.Show()
            End If

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern under key "11", opening a RowEditorForm. Each button uses its own key, so
    ''' opening one dialog never reuses another button's window.
    ''' </summary>
    Private Sub OpenHistoryDialog(sender As Object, e As EventArgs) Handles HistoryButton.Click
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, "11") = False Then
                Dim frm_proc As New RowEditorForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(frm_proc)
                frm_proc.Show()
            End If

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atencion..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub
End Class
