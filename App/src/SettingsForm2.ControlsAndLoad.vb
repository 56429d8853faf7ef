' Handles the settings form's startup and declares its editor, label and button fields. On load,
' the form first checks permission for feature 149, and closes with an error message if access is
' denied. Otherwise it shows a wait form, sets up the controls and loads the configuration file.
' Any exception is reported in a message box, and the form stays open. In every case, including
' the early exit, the Finally block translates the form and closes the wait form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class SettingsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declaring these fields WithEvents lets handler methods bind to their events through Handles
    ''' clauses. Each field holds Nothing until an instance is assigned.
    ''' </summary>
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TitleLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActiveCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CodeCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantitySpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents IncrementButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HintLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WeightSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SizeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WeightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LengthSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ApplyButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeightSpinEdit As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Shadows hides the base form's CancelButton property, so any access through this class gets
    ''' this SimpleButton rather than the form's cancel-button setting.
    ''' </summary>
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ModelTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ModelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CommentTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CommentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupLabel As System.Windows.Forms.Label
    Friend WithEvents ProviderTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProviderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LocationTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TagTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TagLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BatchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BatchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraTextEdit3 As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Runs once, when the base form raises Load, before the form is first shown.
    ''' </summary>
    Private Sub LoadFormData(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Feature 149 is checked with an empty second argument. A False result stops the load
            ' before the wait form or any data work starts.
            If MainMenuHelper.IsFeatureAllowed(149, "") = False Then
                ' Passing False means no exception is thrown if no wait form is open, so this call
                ' is harmless when none is showing.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Non hai i permessi di accesso alla funzione: ") & CStr(149) & "," & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Exit Sub leaves from inside the Try, so the Finally block still runs on this
                ' path.
                Me.Close()
                Exit Sub
            End If

            ' Arguments are parent form, wait-form type, fade-in, fade-out, and False so that no
            ' exception is thrown if a wait form is already open.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Controls are set up before the configuration is loaded. An exception here skips
            ' LoadConfigFile and goes straight to the Catch.
            ConfigureControls()

            LoadConfigFile(True)

        Catch ex As Exception
            ' The wait form is closed first so it cannot cover the error dialog. The form is not
            ' closed after the message, so it opens with whatever was loaded before the failure.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on success, on failure and after the permission exit, so captions are always
            ' translated, including bar items through BarManager1.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            ' On the success path this is the call that removes the wait form. Repeated calls with
            ' False do not throw.
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub
End Class
