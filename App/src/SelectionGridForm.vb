' Loads a list returned by one scalar query as a semicolon-separated string and shows its
' non-blank entries as rows of a one-column editable grid, where the user can add, delete and edit
' them. Saving joins every grid row back into one string and sends it in one command. Both the
' load query and the save command are built from the table, heading, filter text and status values
' given to the constructor. FillGrid is the only path that reads data. A successful SaveData
' reloads through the refresh handler and sets a flag, so that on close the caller's combo box is
' refilled from the freshly loaded list.
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class SelectionGridForm
    ''' <summary>
    ''' Caller's combo box, which may be Nothing. Its text can add an extra row in FillGrid, and it
    ''' is refilled on close after a successful save.
    ''' </summary>
    Dim cmbStatu As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Every piece from the last split, empty ones included. It is used for the duplicate check in
    ''' FillGrid and for refilling cmbStatu.
    ''' </summary>
    Dim ComboPlasiyerlist As New List(Of String)
    ''' <summary>
    ''' Load query, built once in bl_Load and reused by every FillGrid call, including refreshes.
    ''' </summary>
    Dim SistemPlasiyerSatir As String = String.Empty
    ''' <summary>
    ''' Status value from PrevStatu. It is quote-escaped into both the load query and the save
    ''' command.
    ''' </summary>
    Dim bFilter As String
    Dim SQLTable As String
    Dim baslik As String
    Dim FilterText As String
    ''' <summary>
    ''' Keys of rows deleted with the Delete key. It is cleared on each reload and passed to the
    ''' pending-changes check when closing.
    ''' </summary>
    Dim SilIdList As New List(Of String)

    ''' <summary>
    ''' Set only when the save command reports more than zero affected rows. It gates the combo
    ''' refill in bl_FormClosed.
    ''' </summary>
    Dim OnComplate As Boolean = False

    Dim LoadingCounter As Integer = 0

    ''' <summary>
    ''' Set when the feature check fails, so bl_FormClosing closes without asking to save.
    ''' </summary>
    Dim ExitMe As Boolean = False
    Public Sub New(ByVal aSQLTable As String,
                   ByVal aBaslik As String,
                   ByVal aPlasiyerSatir As String,
                Optional ByVal aW As Integer = 450,
                Optional ByVal aH As Integer = 600,
                Optional ByVal PrevStatu As String = "1",
                Optional ByVal ShowFilter As Boolean = True,
                Optional ByVal FixedLayout As Boolean = True,
                Optional ByVal ShowStatu As Boolean = True,
                Optional ByVal SourcecmbStatu As DevExpress.XtraEditors.ComboBoxEdit = Nothing,
                Optional ByVal Filter As String = "", Optional ByVal aLoadingCounter As Integer = 0)
        InitializeComponent()
        SQLTable = aSQLTable
        baslik = aBaslik
        ' The title also becomes the grid column caption in FillGrid.
        Me.Text = aPlasiyerSatir
        LoadingCounter = aLoadingCounter
        Me.Size = New Size(aW, aH)
        cmbStatu = SourcecmbStatu
        bFilter = PrevStatu
        FilterText = Filter
        ' ShowFilter decides whether the find-panel toggle is shown, and FixedLayout decides the
        ' same for the auto-filter toggle.
        FindPanelItem.Visibility = If(ShowFilter, BarItemVisibility.Always, BarItemVisibility.Never)
        AutoFilterItem.Visibility = If(FixedLayout, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub
    Private Sub bl_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close. The combo is refilled only if a save succeeded and a
        ' combo was supplied.
        FormLauncher.SaveFormBounds(Me)
        If OnComplate Then
            If cmbStatu IsNot Nothing Then
                GridHelper.FillComboBoxItems(cmbStatu, ComboPlasiyerlist, True, 12, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Form Closing Event
    ''' kayıt sonrası kapatmada uyar.
    ''' </summary>
    Private Sub bl_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ExitMe Then Exit Sub
            ' Yes commits the editor and saves, but cancels the close if row validation fails.
            ' Cancel keeps the form open. No closes without saving. Any exception is swallowed and
            ' the close goes ahead.
            If GridHelper.HasPendingChangesOrDeletions(GridView, SilIdList) Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = System.Windows.Forms.DialogResult.Yes Then
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow Then
                        SaveData()
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Form Load Event
    ''' </summary>
    Private Sub bl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' On a failed feature check, the wait form is closed and the counter is shown in the
            ' message. ExitMe skips the save prompt before Close is called.
            If Not MainMenuHelper.IsFeatureAllowed(LoadingCounter, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & LoadingCounter & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ExitMe = True
                Me.Close()
            End If

            SistemPlasiyerSatir = CallerVerifier.GetString2(-1144044582) + FilterText + CallerVerifier.GetString2(-1144186086) + SQLTable + CallerVerifier.GetString2(-1144251270) + baslik + CallerVerifier.GetString2(-1144252835) + AppHelper.EscapeQuotes(bFilter) + CallerVerifier.GetString2(-1144100262)

            FillGrid()

            GridView.OptionsView.ColumnAutoWidth = True

            ' Both handlers are called directly so the grid takes the bar items' initial checked
            ' state, because CheckedChanged fires only on a change.
            bAllowFind_CheckedChanged(Nothing, Nothing)

            bAutoFilter_CheckedChanged(Nothing, Nothing)

            DataGrid.ForceInitialize()
        Catch Exp As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & Exp.Message.ToString, 10000)
        Finally
            ' The form is translated whether or not loading failed.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            ' The wait form is shown here and always closed in Finally.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloaded rows replace any earlier deletions, so the recorded keys are discarded.
            SilIdList.Clear()

            Dim sp As String = DataAccess2.ExecuteScalarString(SistemPlasiyerSatir)
            Dim dt As New DataTable(CallerVerifier.GetString2(-1144099859))
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1142631387), False, 0, String.Empty, String.Empty, -1)
            Dim dr As DataRow

            ' Split keeps empty pieces in the list, but only non-blank ones become rows. For
            ' example, "A;;B;" gives the list A, "", B, "" and the grid rows A and B.
            ComboPlasiyerlist = sp.Split(";"c).ToList
            For i = 0 To ComboPlasiyerlist.Count - 1
                If ComboPlasiyerlist(i).Trim.Length > 0 Then
                    dr = dt.NewRow()
                    dr(CallerVerifier.GetString2(-1142631387)) = ComboPlasiyerlist(i)
                    dt.Rows.Add(dr)
                End If
            Next

            Dim IsExt As Boolean = False

            ' Split always returns at least one piece, so Count is never zero here. The combo text
            ' is compared exactly. If it is absent, it is appended as an extra row; for example,
            ' "C" against A;B gives rows A, B, C.
            If cmbStatu IsNot Nothing AndAlso (cmbStatu.Text.Trim <> String.Empty And ComboPlasiyerlist.Count > 0) Then
                If Not ComboPlasiyerlist.Contains(cmbStatu.Text) Then
                    dr = dt.NewRow()
                    dr(CallerVerifier.GetString2(-1142631387)) = cmbStatu.Text
                    dt.Rows.Add(dr)
                    IsExt = True
                End If
            End If

            DataGrid.DataSource = dt
            ' AcceptChanges marks the loaded rows as unchanged. It is skipped when an extra row
            ' was appended, so that row keeps its Added state as an unsaved change.
            If Not IsExt Then dt.AcceptChanges()
            GridView.Columns(CallerVerifier.GetString2(-1142631387)).Caption = Me.Text
            GridView.Columns(CallerVerifier.GetString2(-1142631387)).Width = 300

        Catch Exp As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & Exp.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub bRefresh_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The focused row handle is restored after the reload, and the row is scrolled into
            ' view. Errors are ignored.
            Dim Row As Integer = GridView.FocusedRowHandle
            FillGrid()
            GridView.FocusedRowHandle = Row
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch
        End Try
    End Sub
    Private Sub bClearFilter_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' Despite its name, this handler deletes rows. It is reached from RefreshItem and the
            ' delete menu item, checks the feature first, then asks for confirmation. Only Yes
            ' deletes; No and Cancel do nothing.
            If Not MainMenuHelper.IsFeatureAllowed(LoadingCounter, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & LoadingCounter & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.DeleteSelectedRows2(GridView)
            End If
        Catch
        End Try
    End Sub

    Private Sub bPrint_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintListItem.ItemClick
        GridView.ShowPrintPreview()
        ' Opening the preview is logged together with the grid parent's text.
        MainMenuHelper.WriteLog(10, CallerVerifier.GetString2(-1143594297) & DataGrid.Parent.Text)
    End Sub
    Private Sub bAllowFind_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The find panel is both allowed and kept visible while the toggle is checked, and turned
        ' off otherwise.
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub bAutoFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub bKaydet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' CloseEditor pushes the active editor value into the row. UpdateCurrentRow runs
            ' ValidateRow, and a false result stops the save.
            GridView.CloseEditor()
            If GridView.UpdateCurrentRow Then
                SaveData()
            End If
        Catch Exp As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & Exp.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SaveData()
        Try
            ' The save button is disabled during the save and re-enabled in Finally, even if the
            ' save fails.
            SaveItem.Enabled = False
            Dim myrow As String = String.Empty
            Dim ss As Integer = GridView.DataRowCount - 1

            ' Reads the single column of every data row the view counts, appending a separator
            ' after each value.
            For i = 0 To ss
                myrow += GridView.GetRowCellValue(i, CallerVerifier.GetString2(-1142631387)) & CallerVerifier.GetString2(-1144028248)
            Next
            ' Drops the final character, which is the trailing separator. For rows A and B, the
            ' text becomes A, separator, B.
            If myrow.Length > 0 Then
                myrow = myrow.Substring(0, myrow.Length - 1)
            End If

            ' The command text is stored in the shared DataAccess.ControlTypeName and then
            ' executed. Both the joined list and bFilter are quote-escaped.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144251236) + SQLTable + CallerVerifier.GetString2(-1144251282) + FilterText + CallerVerifier.GetString2(-1144074412) _
                                       + AppHelper.EscapeQuotes(myrow) + CallerVerifier.GetString2(-1142631375) + baslik + CallerVerifier.GetString2(-1144252835) + AppHelper.EscapeQuotes(bFilter) + CallerVerifier.GetString2(-1144100262)
            If DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, False, True, True) > 0 Then
                OnComplate = True
                ' Reloading refreshes the grid and ComboPlasiyerlist, so the combo refill on close
                ' uses the stored data.
                bRefresh_Click(Nothing, Nothing)
            End If
        Catch Exp As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144297171) & Exp.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub GridView_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog for rows that fail validation. The row stays
        ' uncommitted until it is corrected.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Rejects a row whose single column is empty.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1142631387), e, True)
        Catch Exp As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142631423) & Exp.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' Only Yes goes on to delete. The deleted rows' keys are collected into SilIdList, so
        ' closing the form sees them as pending deletions.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Else
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, SilIdList, CallerVerifier.GetString2(-1142631387))
        End If
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub bYeniEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub bSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        ' The context-menu delete goes through the same feature check and confirmation as the
        ' toolbar.
        bClearFilter_Click(Nothing, Nothing)
    End Sub

    Private Sub bKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' The context-menu save reuses the toolbar save path, including validation.
        bKaydet_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub bSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub bClearSelection_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub
End Class
