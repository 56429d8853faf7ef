' Adds the form's overlay helpers, saves its bounds on close, and prepares it on load. Load first
' checks access to module 215 and closes the form if access is denied. Otherwise it sets up the
' combo box and grid, runs the toggle handlers, reads a stored tick value and restores the saved
' grid layout. Any exception ends setup with a timed alert, and the form is translated in every
' case.
Imports DevExpress.Utils.Menu

Imports DevExpress.XtraBars

Imports DevExpress.XtraEditors

Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraGrid

Imports DevExpress.XtraGrid.Columns

Imports DevExpress.XtraGrid.Views.Base

Imports DevExpress.XtraGrid.Views.BandedGrid

Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraSplashScreen


Partial Public NotInheritable Class BarGridForm
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' The returned handle is what CloseOverlayHandle later takes to remove this overlay.
  ''' </summary>
  Private Function CreateOverlayHandle() As IOverlaySplashScreenHandle
    Return SplashScreenManager.ShowOverlayForm(Me)
  End Function

  Private Sub CloseOverlayHandle(handle As IOverlaySplashScreenHandle)

    ' Closes the overlay passed in handle, and does nothing when it is Nothing.
    If handle IsNot Nothing Then
      SplashScreenManager.CloseOverlayForm(handle)
    End If

  End Sub

  ''' <summary>
  ''' This runs on every close, including the close made when load finds access denied.
  ''' </summary>
  Private Sub OnFormClosedSaveState(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    FormLauncher.SaveFormBounds(Me)

  End Sub

  ''' <summary>
  ''' Formun Load olayında ilgili işlemleri gerçekleştir.
  ''' </summary>
  Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

    Try

      Const Ilgilimodul As Integer = 215

      'Diğer modüllere uyumlu yetki sistemi için
      If MainMenuHelper.IsFeatureAllowed(Ilgilimodul, CallerVerifier.GetString2(-1144247508)) = False Then

        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & Ilgilimodul & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' Close followed by Return skips the rest of the setup, but the Finally block still
        ' translates the form.
        Me.Close()
        Return

      End If

      GridHelper.AddDefaultComboItems(Me.comboBarEditItem.Edit)

      Me.comboBarEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

      Me.GridView_notepad_events.OptionsBehavior.Editable = False 'View'deki GridView'un düzenlenebilirliğini kapatıyor
      Me.GridView_notepad_events.OptionsFind.HighlightFindResults = True
      Me.viewOptionItem1.Checked = True
      Me.viewOptionItem2.Checked = True


      ' Each handler is called directly with Nothing for sender and args, so none of them may rely
      ' on those arguments.
      ToggleFindPanel(Nothing, Nothing)
      ToggleGroupPanel(Nothing, Nothing)
      ToggleAutoFilterRow(Nothing, Nothing)
      ToggleMultiSelectMode(Nothing, Nothing)
      ToggleMultiSelect(Nothing, Nothing)

      Me.grid_control_notepad_events.RepositoryItems.Add(Me._checkEditRepository)


      ' When the setting is missing it defaults to 0; a value CLng cannot convert throws and is
      ' caught below.
      FormLauncher.LastTicks = CLng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142442177), 0))
      Me.EditValueItem.EditValue = FormLauncher.LastTicks

      GridHelper.LoadGridLayoutForForm(Me, Me.GridView_notepad_events)

    Catch ex As Exception
      ' The alert stays up for 10000 units of time and shows only the exception message.
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
    End Try

  End Sub

End Class
