' Loads the eintragcustom rows for one record into a DevExpress grid and, when IsGrouped is set,
' groups them by suaz_bes with a row count per group. The constructor stores the record id and
' grouping flag before Load fires. The Load handler titles the form, calls LoadData and then ticks
' the find-panel and auto-filter items, whose CheckedChanged handlers switch the matching view
' options. Reload reruns LoadData, which replaces the data source each time. Errors appear as
' ten-second alerts.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid

Public NotInheritable Class SummaryGridForm
    Public Sub New(ByVal id_neu As Integer, Optional ByVal kartei_klappen As Boolean = True)
        IsGrouped = True

        ' This call is required by the designer.
        Call InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.RecordId = id_neu
        ' This sets the final value of IsGrouped; the True assigned earlier only holds while
        ' InitializeComponent runs.
        Me.IsGrouped = kartei_klappen
    End Sub

    Public RecordId As Integer

    Dim aktuze_gruppe_select As String
    Public IsGrouped As Boolean
    Public LoadCount As Integer

    Private Sub Initialize(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If IsGrouped Then
                Me.Text = TranslationModule.Translate("Entos-Suche")
                Me.ContentGroup.Text = TranslationModule.Translate("Entos-Suche")
            End If

            LoadData()
            ' When this changes the checked state, the CheckedChanged handlers below show the find
            ' panel and auto-filter row.
            FindPanelItem.Checked = True
            AutoFilterItem.Checked = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs even when loading failed, so the form is still translated.
            TranslationModule.TranslateForm(Me, MenuBarManager, Nothing)
        End Try
    End Sub

    Private Sub AddGroupSummary()
        Try
            ' LoadData runs again on every reload and the view keeps its group summaries, so this
            ' check stops a second count summary being added.
            For Each existing As GridGroupSummaryItem In DataView.GroupSummary
                If existing.FieldName = "suaz_bes" AndAlso existing.SummaryType = SummaryItemType.Count Then Return
            Next
            Dim stat As New GridGroupSummaryItem
            stat.FieldName = "suaz_bes"
            stat.SummaryType = SummaryItemType.Count
            DataView.GroupSummary.Add(stat)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub LoadData()
        Try
            ' Rows match the translated "Einstellungen" value and the record id as text.
            aktuze_gruppe_select = "SELECT * FROM eintragcustom WHERE allgnAblage = '" & TranslationModule.Translate("Einstellungen") & "' AND allgbezeichnung = '" & CStr(RecordId) & "'"

            ' The result must contain every column named below. Any exception ends LoadData at
            ' that line and is shown as an alert.
            DataGrid.DataSource = DataAccess2.FillDataTable(aktuze_gruppe_select, "t1")

            DataView.Columns("Kopie").Visible = False
            DataView.Columns("suaz_bes").Width = 60
            DataView.Columns("allgnid").Width = 60
            DataView.Columns("inh").Width = 50
            DataView.Columns("allgzuluftregler").Width = 150

            DataView.OptionsView.ColumnAutoWidth = True

            If IsGrouped Then
                DataView.Columns("allgnid").Caption = TranslationModule.Translate("suaz_bes")
                ' GroupIndex 0 makes suaz_bes the top-level grouping.
                DataView.Columns("suaz_bes").GroupIndex = 0
                AddGroupSummary()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' The auto-filter row follows the item's checked state directly.
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub
End Class
