' Sets up this form's menu and bar item fields and runs its load and close lifecycle. Load checks
' permission code 215 and registers the form in ServiceRegistry. It then sets grid view options,
' runs the toggle handlers once, shows the stored "Hesap" value in EditItem01 and loads the grid
' layout. FormClosed saves the form bounds and clears the same ServiceRegistry slot. The overlay
' helpers wrap SplashScreenManager to show and close a loading overlay over this form.
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.MVVM
Imports DevExpress.Utils.MVVM.Services
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataGridForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Menu items and separators are declared WithEvents so handler methods elsewhere in the class
    ''' can bind to them with Handles clauses.
    ''' </summary>
    Friend WithEvents MenuItem01 As ToolStripMenuItem
    Friend WithEvents MenuItem02 As ToolStripMenuItem
    Friend WithEvents MenuItem35 As ToolStripMenuItem
    Friend WithEvents MenuItem04 As ToolStripMenuItem
    Friend WithEvents Separator01 As ToolStripSeparator
    Friend WithEvents MenuItem36 As ToolStripMenuItem
    Friend WithEvents MenuItem06 As ToolStripMenuItem
    Friend WithEvents MenuItem07 As ToolStripMenuItem
    Friend WithEvents MenuItem08 As ToolStripMenuItem
    Friend WithEvents MenuItem09 As ToolStripMenuItem
    Friend WithEvents Separator02 As ToolStripSeparator
    Friend WithEvents Separator03 As ToolStripSeparator
    Friend WithEvents MenuItem10 As ToolStripMenuItem
    Friend WithEvents Separator04 As ToolStripSeparator
    Friend WithEvents MenuItem11 As ToolStripMenuItem
    Friend WithEvents MenuItem12 As ToolStripMenuItem
    Friend WithEvents MenuItem13 As ToolStripMenuItem
    Friend WithEvents Separator05 As ToolStripSeparator
    Friend WithEvents MenuItem14 As ToolStripMenuItem
    Friend WithEvents MenuItem15 As ToolStripMenuItem
    Friend WithEvents Separator06 As ToolStripSeparator
    Friend WithEvents MenuItem16 As ToolStripMenuItem
    Friend WithEvents MenuItem17 As ToolStripMenuItem
    Friend WithEvents Separator07 As ToolStripSeparator
    Friend WithEvents Separator08 As ToolStripSeparator
    Friend WithEvents MenuItem18 As ToolStripMenuItem
    Friend WithEvents MenuItem19 As ToolStripMenuItem
    Friend WithEvents MenuItem20 As ToolStripMenuItem
    Friend WithEvents Separator09 As ToolStripSeparator
    Friend WithEvents MenuItem21 As ToolStripMenuItem
    ''' <summary>
    ''' EditItem01 displays FormLauncher.LastTicks, which Load sets from the "Hesap" setting.
    ''' </summary>
    Friend WithEvents EditItem01 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents TextEditItem01 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents MenuItem22 As ToolStripMenuItem
    Friend WithEvents MenuItem23 As ToolStripMenuItem
    Friend WithEvents Separator10 As ToolStripSeparator
    Friend WithEvents MenuItem24 As ToolStripMenuItem
    Friend WithEvents MenuItem37 As ToolStripMenuItem
    Friend WithEvents MenuItem26 As ToolStripMenuItem
    Friend WithEvents MenuItem27 As ToolStripMenuItem
    Friend WithEvents Separator11 As ToolStripSeparator
    Friend WithEvents Separator12 As ToolStripSeparator
    Friend WithEvents MenuItem28 As ToolStripMenuItem
    Friend WithEvents Separator13 As ToolStripSeparator
    Friend WithEvents MenuItem29 As ToolStripMenuItem
    Friend WithEvents MenuItem30 As ToolStripMenuItem
    Friend WithEvents SplitContainer01 As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents MenuItem31 As ToolStripMenuItem
    Friend WithEvents MenuItem32 As ToolStripMenuItem
    Friend WithEvents MenuItem33 As ToolStripMenuItem
    Friend WithEvents Separator14 As ToolStripSeparator
    Friend WithEvents MenuItem34 As ToolStripMenuItem

    ''' <summary>
    ''' Shows a SplashScreenManager overlay over this form and returns its handle, which the caller
    ''' keeps so it can close the overlay later.
    ''' </summary>
    Private Function ShowLoadingOverlay() As IOverlaySplashScreenHandle
        Dim result As IOverlaySplashScreenHandle
        result = SplashScreenManager.ShowOverlayForm(Me)
        Return result
    End Function

    ''' <summary>
    ''' Closes the overlay stored in the _overlayHandle field and does nothing when that field is
    ''' Nothing.
    ''' </summary>
    Private Sub HideLoadingOverlay(ByVal overlayHandle As IOverlaySplashScreenHandle)
        If _overlayHandle IsNot Nothing Then
            SplashScreenManager.CloseOverlayForm(_overlayHandle)
        End If
    End Sub

    ''' <summary>
    ''' Clears the DataGridForm3 registration made during Load, so the registry does not keep pointing at
    ''' a closed form.
    ''' </summary>
    Private Sub HandleFormClosed(ByVal sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Persists the form's bounds through FormLauncher before the registry slot is cleared.
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetDataGridForm3(Nothing)
    End Sub

    Private Sub HandleFormLoad(ByVal sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Permission code 215 with the "jk" argument gates the form. When access is denied,
            ' any open splash form is closed before the stop message is shown, and then the form
            ' is closed.
            If MainMenuHelper.IsFeatureAllowed(215, "jk") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Yetkiniz Olmayan bir Alana Giriş Yapıyorsunuz Yöneticiniz ile görüşünüz. Yetki Kodu = ") & 215 & " - Kullanıcı = " & AppHelper.AppInfo, TranslationModule.Translate("DİKKAT"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Close()
            End If
            ' Registers this form in the DataGridForm3 slot; HandleFormClosed sets the slot back to Nothing.
            ServiceRegistry.SetDataGridForm3(Me)
            ' Fills the BarEditItem2 combo with the default items and then selects the translated
            ' "Gelir Gider" entry. The combo's editor must be a RepositoryItemComboBox, or the
            ' cast throws into the Catch below.
            GridHelper.AddDefaultComboItems(CType(Me.BarEditItem2.Edit, RepositoryItemComboBox))
            Me.BarEditItem2.EditValue = TranslationModule.Translate("Gelir Gider")

            ' The grid is read-only, and find results are highlighted when the find panel is
            ' shown.
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsFind.HighlightFindResults = True
            Me.CheckItem01.Checked = True
            Me.GridGorunum_GelirGider.Checked = True
            ' The toggle handlers are called directly with Nothing as sender and arguments, so
            ' their check states are applied once at load. Each of them must therefore work
            ' without a sender or event data.
            ToggleFindPanel(Nothing, Nothing)
            ToggleGroupPanel(Nothing, Nothing)
            ToggleAutoFilterRow(Nothing, Nothing)
            ToggleSelectionMode(Nothing, Nothing)
            ToggleMultiSelect(Nothing, Nothing)
            ' Registers the check-edit repository item with the grid control so the grid's columns
            ' can use it as an editor.
            Me.GridControl.RepositoryItems.Add(Me._checkEditRepository)
            ' Reads the "Hesap" setting with 0 as the default, so a missing value gives 0. A
            ' stored value that CLng cannot convert throws into the Catch and skips the layout
            ' load.
            FormLauncher.LastTicks = CLng(DataAccess.SettingsKey.GetValue("Hesap", 0))
            Me.EditItem01.EditValue = FormLauncher.LastTicks
            ' Runs after all the option defaults above, so whatever layout it restores is applied
            ' last.
            GridHelper.LoadGridLayoutForForm(Me, Me.GridView1)
        Catch ex As Exception
            ' Any failure in the steps above is reported as a timed alert, with 10000 passed as
            ' its duration, and is not rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form and its bar items are translated even when
            ' loading fails part way.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub


    ' Bar items the code uses that no piece declares.
    Friend WithEvents SelectionCheckItem As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' CheckItem01 and GridGorunum_GelirGider are set checked during Load, before the toggle
    ''' handlers run.
    ''' </summary>
    Friend WithEvents CheckItem01 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridGorunum_GelirGider As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FindPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GroupPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MultiSelectCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportFormatItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents Item18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Item52 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Item78 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Item45 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SetSeparator03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Item77 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Item51 As DevExpress.XtraBars.BarButtonItem

End Class
