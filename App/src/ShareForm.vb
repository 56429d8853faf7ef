' A form that takes a comma-separated list of IDs, shows it, and turns button clicks into text
' commands passed to DataAccess2.ExecuteWithStatus. Load binds two lookups from SQL held in each
' control's Tag, then translates the form. Each click handler puts the chosen lookup value or
' checkbox result in front of the stored IDs. The strIDs set in New must exist before Load splits
' it, and strCodiceAzienda and strCreateDocumento are overwritten by each click.
Imports DevExpress.XtraEditors

Public Class ShareForm
    Private strIDs As String
    Private Stringa() As String
    Private strCodiceAzienda As String
    Private strCreateDocumento As String

    Public Sub New(ByVal ids As String)
        InitializeComponent()
        strIDs = ids
    End Sub

    Private Sub ShareForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The split only counts the IDs for the tab caption. For example, "5,7,9" gives 3
            ' elements and the caption "Report offerta (3)". An empty string still yields one
            ' element.
            Stringa = strIDs.Split(","c)
            ContentMemo.Text = strIDs
            MemoPage.Text = "Report offerta (" + Stringa.Length.ToString() + ")"
            ' The query is kept in Tag so the bind call below can read it back. The ID column
            ' joins the company code and site code so that each company/site pair gets one key.
            SearchLookUp.Tag = "SELECT DISTINCT CODICE_AZIENDA + (CODICE_SEDE COLLATE DATABASE_DEFAULT) AS ID, CODICE_SEDE, CODICE_AZIENDA AS [" & TranslationModule.Translate("Codice azienda") & "], RAGIONE_SOCIALE AS [" & TranslationModule.Translate("Ragione sociale") & "], CODICE_SEDE AS [" & TranslationModule.Translate("Codice sede") & "], DESCRIZIONE_SEDE AS [" & TranslationModule.Translate("Descrizione sede") & "] FROM AA_AZIENDE WITH(NOLOCK) ORDER BY DESCRIZIONE_SEDE ASC"
            GridHelper.BindLookUpFromFile(SearchLookUp, CStr(SearchLookUp.Tag), "ID", "CODICE_SEDE", String.Empty, False, 12)
            TargetLookUp.Tag = "Select ID, Denominazione From PUNTO_CARICO Order by Denominazione"
            GridHelper.BindLookUpFromFile(TargetLookUp, CStr(TargetLookUp.Tag), "ID", "Denominazione", String.Empty, False, 12)

        Catch ex As Exception
            ' Errors appear as a timed alert, and Finally still translates the form, so captions
            ' are translated even when binding fails.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            ' If the lookup does not validate, the quoted literal 'PUNTO_CARICO' takes the place
            ' of a selected ID.
            If Not GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) Then
                strCodiceAzienda = "'PUNTO_CARICO'"
            Else
                strCodiceAzienda = TargetLookUp.EditValue.ToString()
            End If
            strCreateDocumento = "PUNTO DI CARICO:" + strCodiceAzienda + " AND OFFERTA N.:" + strIDs.ToString() + ")"
            DataAccess2.ExecuteWithStatus(strCreateDocumento, 30, True, True, True)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), "Caution", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Try
            ' This validation call differs from the one in SendButton_Click only in its fourth
            ' argument, True instead of False.
            If Not GridHelper.ValidateLookUpEdit(SearchLookUp, String.Empty, False, True) Then
                strCodiceAzienda = "'PUNTO_CARICO'"
            Else
                strCodiceAzienda = SearchLookUp.EditValue.ToString()
            End If

            strCreateDocumento = "SEDE :" + strCodiceAzienda + " AND OFFERTA N.:" + strIDs.ToString() + ")"

            DataAccess2.ExecuteWithStatus(strCreateDocumento, 30, True, True, True)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), "Caution", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub IncludeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeButton.Click
        ' IIf returns Object, and & turns the result into text. The checkbox chooses between
        ' ExportFolderName and FalseText.
        strCreateDocumento = "STAMPA AZIENDE:" & IIf(IncludeCheck.Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & " AND OFFERTA N.:" & strIDs.ToString() & ")"
        DataAccess2.ExecuteWithStatus(strCreateDocumento, 30, True, True, True)
    End Sub

    Private Sub CopyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click
        strCreateDocumento = "TABELLA:" & IIf(CopyCheck.Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & " AND OFFERTA N.:" & strIDs.ToString() & ")"
        DataAccess2.ExecuteWithStatus(strCreateDocumento, 30, True, True, True)
    End Sub

    Private Sub IncludeCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeCheck.CheckedChanged
        ' The caption changes to match the check state on every toggle.
        IncludeCheck.Text = CStr(IIf(IncludeCheck.Checked, "Tutte le linee", "Inserisci intest"))
    End Sub
End Class
