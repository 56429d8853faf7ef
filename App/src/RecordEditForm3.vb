' Links a subject row, passed in by the caller, to document headers. On load it first checks
' whether the subject's code already exists in SM_Soggetti. If it does, it only offers to open
' that record and disables OK. Otherwise it looks the subject up by partita, using the SQL reader
' in local mode and the OLE DB reader otherwise, and stores the id in x. From then on, x drives
' the form: the grid lists documents whose cli equals x, and OK writes the code and sog text into
' the focused document and reloads the grid.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

''' <summary>
''' Form per l'associazione dei soggetti anagrafici (clienti/fornitori) ai documenti.
''' </summary>
Public NotInheritable Class RecordEditForm3
    Dim soggetto As String
    Dim globalValue As DataRow
    Private globalValue2 As DataSet
    ''' <summary>
    ''' Id of the subject found by partita. While it stays 0, both the grid load and the subject
    ''' button do nothing.
    ''' </summary>
    Dim x As Integer = 0

    Public Sub New(ByVal aa As DataRow, ByVal [as] As DataSet)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        globalValue = aa
        globalValue2 = [as]
    End Sub

    ''' <summary>
    ''' Inizializzazione form: cerca il soggetto e carica i dati della griglia.
    ''' </summary>
    Private Sub ans_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtdes.Text = globalValue.Item("COD")
            TextEdit3.Text = globalValue.Item("sog")

            Dim myCommands As SqlClient.SqlDataReader
            Dim myCommands2 As OleDb.OleDbDataReader
            ' A result of 0 is treated as no subject with this code. Any other id, e.g. 5, skips
            ' the partita search and offers to open record 5.
            Dim ctrlacli As Integer = DataAccess2.ExecuteScalarInt("select id from SM_Soggetti where COD='" & Replace(txtdes.Text, "'", "''") & "'")
            If ctrlacli = 0 Then
                soggetto = "select id, COD from SM_Soggetti where partita='" & Replace(globalValue.Item("pvi").ToString(), "'", "''") & "'"
                ' Both branches run the same query and read only the first row, so if several
                ' subjects share a partita, the first one returned wins.
                If DataAccess.IsLocalMode Then
                    myCommands = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, soggetto, True)
                    Try
                        If myCommands.HasRows Then
                            myCommands.Read()
                            x = myCommands.Item("id")
                            txtcodice.Text = myCommands.Item("COD")
                        End If
                    Finally
                        ' Closing in Finally releases the reader even when reading id or COD
                        ' throws, before the outer Catch shows the alert.
                        myCommands.Close()
                    End Try
                    myCommands = Nothing
                Else
                    myCommands2 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, soggetto, True)
                    Try
                        If myCommands2.HasRows Then
                            myCommands2.Read()
                            x = myCommands2.Item("id")
                            txtcodice.Text = myCommands2.Item("COD")
                        End If
                    Finally
                        myCommands2.Close()
                    End Try
                    myCommands2 = Nothing
                End If
                ' Still 0 means no subject has this partita. The code box shows a notice instead
                ' of a code, the subject button is disabled and the grid stays empty.
                If x = 0 Then
                    txtcodice.Text = "il codice non esiste verra creato !! "
                    txtcodice.Enabled = False
                    SimpleButton2.Enabled = False
                Else
                    ' A subject was found, so its documents are loaded straight away.
                    OK_Button_Click()
                End If

            Else

                ' OK is disabled so that an already associated code cannot be written into a
                ' document from this form.
                OK_Button.Enabled = False
                If XtraMessageBox.Show("l'associazione per il cliente/fornitore  " & txtdes.Text & Environment.NewLine & "è già esistente vuoi aprire il file/cliente  ?", Nothing, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    FormLauncher.OpenGridDetail(Me, ctrlacli, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Si è verificato il seguente errore - 6563: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OK_Button_Click()
        Try
            ' Without a subject id there is nothing to filter on.
            If x = 0 Then Exit Sub

            ' The query is kept in DataAccess.BaseUrl, which is shared state. The join keeps only
            ' documents with detail rows of tipo 3 and imp above 0, one grid row per such detail,
            ' newest id first. When CheckALL is ticked, cli must also appear in EBC_Clienti under
            ' the ebcint path.
            DataAccess.BaseUrl = "select C.id,C.D1 as 'Documento',C.DTD as 'Data' ,C.n1 as ""N. Doc."",p.um,p.qta,p.imp from (EBC_DocumentiTestate C inner join EBC_DocumentiDettagli p on (p.idtes=c.id and p.imp>0  and p.tipo=3) ) where cli=" & x.ToString & " " & IIf(Not CheckALL.Checked, String.Empty, "and C.cli in (select cliente from " & DataAccess.BuildQualifiedPath("ebcint", "EBC_Clienti") & ") ") & " order by id desc "
            GridControl1.DataSource = DataAccess2.FillDataTable(DataAccess.BaseUrl, "Documenti")
            Filtro.Columns.Item("id").Visible = False
            Filtro.Columns.Item("documento").Width = 150
            Filtro.Columns.Item("n. doc.").Width = 60
            Filtro.Columns.Item("um").Width = 100
            Filtro.Columns.Item("qta").Width = 100
            GridHelper.FormatNumericColumnRight(Filtro, "um")
            GridHelper.FormatNumericColumnRight(Filtro, "qta")
            GridHelper.FormatNumericColumnRight(Filtro, "imp")
            ' Auto width is turned off before BestFitColumns so the fitted widths are applied
            ' rather than stretched to the view.
            Filtro.OptionsView.ColumnAutoWidth = False
            Filtro.BestFitColumns()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Si è verificato il seguente errore - 5044: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Aggiorna il documento selezionato nella griglia con i dati del soggetto.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The hidden id column holds the document header id. An empty value converts to 0,
            ' which is read as no row selected.
            Dim rowhandle As Integer = Filtro.GetRowCellValue(Filtro.FocusedRowHandle, "id")
            If rowhandle = 0 Then
                XtraMessageBox.Show("associazione non presente", "attenzione...")
                Exit Sub
            End If
            ' Sets the header's cli to the code text and afo to the sog text, with quotes doubled,
            ' then reloads the grid so it shows the current data.
            DataAccess2.ExecuteWithStatus("update EBC_DocumentiTestate set cli='" & Replace(txtdes.Text, "'", "''") & "',afo='" & Replace(TextEdit3.Text, "'", "''") & "' where id=" & rowhandle.ToString & " ", 30, True, True, True)
            OK_Button_Click()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Si è verificato il seguente errore - 1388: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Apre la scheda del soggetto cliente/fornitore.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' Only a subject found by partita can be opened.
        If x > 0 Then
            FormLauncher.OpenLookUpSearchGrid(Me, x, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "id", Nothing)
        End If
    End Sub

    Private Sub AggiornaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiornaToolStripMenuItem1.Click
        ' The refresh menu runs the same update as OK, not just a reload.
        SimpleButton1_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Apre il documento selezionato nella griglia.
    ''' </summary>
    Private Sub VisualizzaProgettoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisualizzaProgettoToolStripMenuItem.Click
        ' Same focused-row check as the update. The grid control and view are passed along with
        ' the document id.
        Dim rowhandle As Integer = Filtro.GetRowCellValue(Filtro.FocusedRowHandle, "id")
        If rowhandle = 0 Then
            XtraMessageBox.Show("associazione non presente", "attenzione...")
            Exit Sub
        End If
        FormLauncher.OpenGridDetail(Me, rowhandle, GridControl1, String.Empty, Nothing, False, Filtro, False, False, True)
    End Sub

    Private Sub CARICA_Click(sender As Object, e As EventArgs) Handles CARICA.Click
        ' Reloads the grid, e.g. after changing CheckALL. It does nothing while x is 0.
        OK_Button_Click()
    End Sub
End Class
