' Collects a date range and a selection held on SelectorButton, then either exports three query
' results to one XML file or opens a grid preview. Loading runs the reset handler to fill default
' dates and clear the selection, and translates the form even if that fails. The selection lives
' in the button's Tag and TabIndex, which both export and preview check before building queries
' from the dates and Tag. DataAccess.BaseUrl is shared state: reset points it at one query, and
' preview overwrites it before passing it to the grid form.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraCharts
Imports DevExpress.Docs

Public NotInheritable Class ReportFilterForm16

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Calling the reset handler with Nothing arguments gives the same defaults as pressing
            ' Reset, since the handler never reads its arguments.
            ResetButton_Click(Nothing, Nothing)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SelectorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectorButton.Click

        ' The selector receives SelectorButton itself, so any change it makes to that button's Tag
        ' or TabIndex is what the export and preview checks see afterwards.
        Dim p As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, SelectorButton, TranslationModule.Translate(""))
        AddOwnedForm(p)
        p.ShowDialog()

    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both sides of And are evaluated, so a Nothing Tag throws and ends in the Catch. The
            ' warning appears only when Tag is empty and TabIndex is 1; after reset TabIndex is 0,
            ' so an empty Tag passes. Returning here still runs Finally, which restores the
            ' cursor.
            If SelectorButton.Tag.ToString.Length = 0 And SelectorButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(Formularios.avisoaduana), TranslationModule.Translate(Formularios.avisofalta), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            Dim _curtitulo As String = AppHelper.ShowSaveFileDialog("Guardar Reporte Excel", String.Empty)

            ' An empty path means no file was chosen, so no query runs.
            If _curtitulo.Length = 0 Then
                Return
            End If

            Dim _ds As New DataSet()
            Dim deporta As New DataTable

            ' All three queries use the same dates and Tag, and each result goes into the set as a
            ' copy under its own Formularios name. Reassigning deporta therefore leaves the tables
            ' already added unchanged.
            deporta = DataAccess2.FillDataTable(ExportHelper.BuildDelimitedText(StartDate.Text, EndDate.Text, SelectorButton.Tag), Formularios.namefolio)
            _ds.Tables.Add(deporta.Copy())

            deporta = DataAccess2.FillDataTable(ExportHelper.BuildTaggedText(StartDate.Text, EndDate.Text, SelectorButton.Tag), Formularios.namearchivo)
            _ds.Tables.Add(deporta.Copy())

            deporta = DataAccess2.FillDataTable(ExportHelper.BuildTaggedValue(StartDate.Text, EndDate.Text, SelectorButton.Tag), Formularios.namehija)
            _ds.Tables.Add(deporta.Copy())
            'exportar reporte
            AppHelper.SaveDataSetAsXml(_ds, _curtitulo, False)

            GridHelper.ShowWarningNotice(TranslationModule.Translate(Formularios.avisocompleto))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub PreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If SelectorButton.Tag.ToString.Length = 0 And SelectorButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(Formularios.avisoaduana), TranslationModule.Translate(Formularios.avisofalta), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' This overwrites the BaseUrl set by reset, and the grid form below receives this
            ' query.
            DataAccess.BaseUrl = ExportHelper.BuildDelimitedText(StartDate.Text, EndDate.Text, SelectorButton.Tag)
            Dim columnas As New List(Of String)
            columnas.Add("")
            ' A new grid form is created only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "") Then
                Dim c As New GridForm8(DataAccess.BaseUrl, TranslationModule.Translate(Formularios.titulow), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, columnas, Nothing, Nothing)
                AddOwnedForm(c)
                c.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub


    Private Sub ResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        StartDate.EditValue = DataAccess2.ExecuteScalarObject(Formularios.fechaedit1)
        EndDate.EditValue = DataAccess2.ExecuteScalarObject(Formularios.fechaedit3)
        ' BaseUrl is set first because the count shown on the button text comes from running this
        ' same query.
        DataAccess.BaseUrl = Formularios.selpini
        SelectorButton.Text = TranslationModule.Translate("") & Formularios.nuinicio & DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) & Formularios.nucierre
        ' An empty Tag with TabIndex 0 is the cleared state, which the export and preview checks
        ' let through.
        SelectorButton.Tag = String.Empty
        SelectorButton.TabIndex = 0
    End Sub
End Class
