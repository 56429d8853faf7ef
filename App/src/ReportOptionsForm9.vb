' Lets the user set filters for the Versamenti table and then either preview a report or open a
' grid list of the matching rows. On load, inizializza_controlli fills default values, and the
' From/To range comes from the minimum and maximum Numero. Both buttons take their SQL from
' DownloadQuery_Lista, which joins the Numero range, an optional type IN clause, the Save filter
' and GetComboFilter. SelectButton carries state: a TabIndex of 0 turns the type filter off, and
' Tag holds the text pasted inside IN (...). When the department combos are inconsistent,
' GetComboFilter throws OperationCanceledException, and both click handlers catch it without
' showing anything more.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportOptionsForm9

    Private _titolo As String
    Private _autoFilter As Integer

    Sub New(Optional titolo As String = "")
        InitializeComponent()
        _titolo = titolo
    End Sub

    Private Sub InviaEmailRiepilogo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' VB's And evaluates both operands, so CodeChars(7) is read even when the sentinel
            ' does not match.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "SI" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Utente disabilitato!"), TranslationModule.Translate("Error!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If


            inizializza_controlli()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' The form is translated in Finally, so this happens even when initialisation fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub inizializza_controlli()
        Try
            ' The default is set by translated text, which must match a Case in GetComboCode
            ' exactly to produce a filter; an empty second combo adds no Href condition.
            FirstCombo.EditValue = TranslationModule.Translate("61 S.Tommaso")
            SecondCombo.EditValue = String.Empty

            ' ControlTypeName serves as the key for the DataAccess2 call that follows, so each
            ' assignment must come just before the call that uses it.
            DataAccess.ControlTypeName = "Href Versamenti"
            SelectButton.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "Href", False)
            DataAccess.ControlTypeName = "Save Param Versamenti"
            ' The translated text is passed as an argument, not as the format, so "{0}" stays
            ' literal; with a count of 12 the result is "Seleziona {0} (12)".
            SelectButton.Text = String.Format("{0} ({1})", _
                   TranslationModule.Translate("Seleziona {0}"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            SelectButton.TabIndex = 0

            FromEdit.EditValue = DataAccess2.ExecuteScalarDecimal(GetFromQuery())
            ToEdit.EditValue = DataAccess2.ExecuteScalarDecimal(GetToQuery())


            ' A custom .repx layout path is offered only under this condition; otherwise the group
            ' is hidden and the preview uses SalesReport.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "SI" Then
                PathEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Report_InserisciVersamenti")
            Else
                PathGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        Try
            If Not MainMenuHelper.IsFeatureAllowed(129, "ReportVersamenti") Then
                ' The splash screen is closed first so the error box is not left behind it.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Attenzione! Modulo: ") + CStr(129) + " non abilitato! " + AppHelper.AppInfo, TranslationModule.Translate("Error!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            Me.Cursor = Windows.Forms.Cursors.WaitCursor


            ' A TabIndex of 1 with an empty Tag means a type filter was requested but nothing is
            ' selected. Exit Sub still runs Finally, so the cursor is restored.
            If SelectButton.Tag.ToString.Length = 0 And SelectButton.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Seleziona un operatore."), TranslationModule.Translate("Error!"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If


            Dim Datatable_EL_First As New DataTable
            ' Building the query can throw OperationCanceledException from GetComboFilter, which
            ' the empty Catch below absorbs after its message has been shown.
            Datatable_EL_First = DataAccess2.FillDataTable(DownloadQuery_Lista(), "Repository_BEC169dd7a6791f41208046be")
            Dim dataset As New DataSet
            ' Table 0 holds the list rows and becomes the DataMember; table 1 holds the settings
            ' summary.
            dataset.Tables.Add(Datatable_EL_First.Copy)
            dataset.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Repository_BEC169dd7a6791f412080912ab").Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "SI" Then

                Dim rpt As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout(PathEdit.Text, False)
                ' If the layout cannot be loaded, rpt is Nothing and no preview opens.
                If Not rpt Is Nothing Then

                    rpt.DataSource = dataset
                    rpt.DataMember = dataset.Tables(0).TableName
                    TranslationModule.TranslateReport(rpt)

                    ' This line of code runs the report at runtime.
                    rpt.ShowPreview()
                End If

            Else
                Dim rpt As New SalesReport
                rpt.DataSource = dataset
                rpt.DataMember = dataset.Tables(0).TableName
                TranslationModule.TranslateReport(rpt)

                ' This line of code runs the report at runtime.
                rpt.ShowPreview()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Error!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Windows.Forms.Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Example, in the IsDirty branch: TabIndex 0, From 1, To 50, IncludeAllCheck unchecked and "61
    ''' S.Tommaso" selected give "Select * from Versamenti where 1=1 and (Numero &gt;= 1 and Numero
    ''' &lt;= 50) and Save='0' and Reparto='61'". The range values go through NormalizeDecimalPoint
    ''' before they are concatenated.
    ''' </summary>
    Private Function DownloadQuery_Lista() As String
        Dim addCheckAutoSave As String = String.Empty

        ' When IncludeAllCheck is unchecked, only rows with Save='0' are kept.
        If Not IncludeAllCheck.Checked Then addCheckAutoSave = "and Save='0'"

        If DataAccess.IsDirty Then

            Return "Select * from Versamenti where 1=1" & _
            IIf(SelectButton.TabIndex = 0, String.Empty, " and type in (" & SelectButton.Tag & ")") & _
            " and (" & "Numero >= " & AppHelper.NormalizeDecimalPoint(CStr(FromEdit.EditValue)) & _
            " and Numero <= " & AppHelper.NormalizeDecimalPoint(CStr(ToEdit.EditValue)) & ") " & _
            addCheckAutoSave & GetComboFilter()

        Else

            Return "Select * from Versamenti where 1=1" & _
            IIf(SelectButton.TabIndex = 0, String.Empty, " and type in (" & SelectButton.Tag & ")") & _
            " and (Numero >= " & AppHelper.NormalizeDecimalPoint(CStr(FromEdit.EditValue)) & _
            " and Numero<=" & AppHelper.NormalizeDecimalPoint(CStr(ToEdit.EditValue)) & ")" & _
            addCheckAutoSave & GetComboFilter()

        End If
    End Function

    Private Function GetToQuery() As String
        If DataAccess.IsDirty Then
            ' IsNull(...,0) makes an empty selection return 0 rather than NULL.
            Return "Select IsNull(Max(Numero), 0) from Versamenti where 1=1" & _
                   IIf(SelectButton.TabIndex = 0, String.Empty, " and type in (" & SelectButton.Tag & ")")
        Else
            Return "Select Max(Numero) from Versamenti where 1=1" & _
                   IIf(SelectButton.TabIndex = 0, String.Empty, " and type in (" & SelectButton.Tag & ")")
        End If
    End Function

    Private Function GetFromQuery() As String
        If DataAccess.IsDirty Then
            Return "Select Min(Numero) from Versamenti where 1=1" & _
                   IIf(SelectButton.TabIndex = 0, String.Empty, " and type in (" & SelectButton.Tag & ")")
        Else
            Return "Select Min(Numero) from Versamenti where 1=1" & _
                   IIf(SelectButton.TabIndex = 0, String.Empty, " and type in (" & SelectButton.Tag & ")")
        End If
    End Function

    ''' <summary>
    ''' Returns an empty string when there is no first code. The Href condition is appended only
    ''' after a Reparto condition exists.
    ''' </summary>
    Private Function GetComboFilter() As String
        Try
            Dim firstCode As String = String.Empty
            Dim secondCode As String = String.Empty
            firstCode = GetComboCode(FirstCombo)
            secondCode = GetComboCode(SecondCombo)
            ' The second code is only valid with a first. Otherwise the message is shown and the
            ' query is not run.
            If secondCode.Length > 0 And firstCode.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Selezionare prima il reparto."), TranslationModule.Translate("Error!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The When filter below lets this exception through to the click handlers, while
                ' any other exception turns into an empty filter, meaning no department
                ' restriction.
                Throw New OperationCanceledException()
            End If
            Dim filter As String
            If firstCode.Length > 0 Then
                filter = " and Reparto" + firstCode & IIf(FirstCheck.Checked, " ", "")
            Else
                Return String.Empty
            End If
            If secondCode.Length > 0 Then filter += " and Href" + secondCode & IIf(SecondCheck.Checked, " ", "")
            Return filter
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps a combo's text to a SQL comparison such as "='60'". The first label ends with a space,
    ''' and the match is exact against the translated text, so any other value returns an empty
    ''' string.
    ''' </summary>
    Private Function GetComboCode(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit) As String
        If DataAccess.IsDirty Then
            Select Case combo.EditValue
                Case TranslationModule.Translate("60 S.Guglielmo ")
                    Return "='60'"
                Case TranslationModule.Translate("61 S.Tommaso")
                    Return "='61'"
                Case Else
                    Return String.Empty
            End Select
        Else
            Select Case combo.EditValue
                Case TranslationModule.Translate("60 S.Guglielmo ")
                    Return "='60'"
                Case TranslationModule.Translate("61 S.Tommaso")
                    Return "='61'"
                Case Else
                    Return String.Empty
            End Select
        End If
    End Function

    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenButton.Click
        Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            If SelectButton.Tag.ToString.Length = 0 And SelectButton.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate("Seleziona un operatore."), MsgBoxStyle.Critical, "Error!")
                Exit Sub
            End If
            ' ControlTypeName is overwritten with the list query, which is then passed to
            ' GridForm8.
            DataAccess.ControlTypeName = DownloadQuery_Lista()

            Dim listAddColumn As New List(Of String)
            listAddColumn.Add("Save=0")

            ' A new GridForm8 is created only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "Elenco Versamenti") Then
                Dim Query As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Lista Versamenti"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, listAddColumn, Nothing, Nothing)
                Me.AddOwnedForm(Query)
                Query.Show()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Error!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Windows.Forms.Cursors.Arrow
        End Try
    End Sub

    Private Sub FirstCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstCheck)
    End Sub

    Private Sub SecondCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondCheck.EditValueChanged
        Call AppHelper.UpdateCheckLabel(SecondCheck)
    End Sub

    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click
        ' Reset reruns the full initialisation: it re-queries Tag, the button text and the range,
        ' and sets TabIndex back to 0, which drops the type filter.
        inizializza_controlli()
    End Sub

    Private Sub BrowsePathButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowsePathButton.Click
        PathEdit.Text = AppHelper.BrowseForFilteredFile("Report (*.repx)|*.repx", PathEdit.Text, False, "Seleziona report", String.Empty)
    End Sub

    Private Sub SelectButton_Click(sender As Object, e As EventArgs) Handles SelectButton.Click
        ' The button itself is handed to PageSelectorForm. Because the dialog is modal, nothing
        ' builds a query until it closes.
        Dim frm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, SelectButton, TranslationModule.Translate("Seleziona {0}"))
        Me.AddOwnedForm(frm)
        frm.ShowDialog()
    End Sub
End Class
