' Shows and edits one PESERTA record chosen by the id passed to the constructor, plus a grid of
' its related PESERTA_LK rows. On load the form registers itself in ServiceRegistry, restores its
' saved bounds, reads the record into four editors and fills the grid. The Add, Edit and View
' buttons each open an owned child window for the same id behind a wait splash. ReportButton
' writes the four editor values back with an UPDATE. Closing saves the bounds and clears the
' registry slot that Load filled.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb


Public NotInheritable Class PageEditorForm
    ''' <summary>
    ''' Key of the PESERTA row being edited; Load and the three child-window buttons act only when
    ''' it is above zero.
    ''' </summary>
    Dim idData As Integer = 0
    Dim dr As OleDbDataReader
    Dim strsql As String
    Dim menuCaption As String
    ''' <summary>
    ''' Together with ixTop, -1 means the caller gave no position, so the restored bounds are kept.
    ''' </summary>
    Dim ixStart As Integer
    Dim ixTop As Integer

    ''' <summary>
    ''' Only stores the arguments; no data is read until the Load event.
    ''' </summary>
    Sub New(_idData As Integer, _caption As String, Optional _ixStart As Integer = -1, Optional _ixTop As Integer = -1)
        InitializeComponent()
        idData = _idData
        menuCaption = _caption
        ixStart = _ixStart
        ixTop = _ixTop
    End Sub

    Private Sub PageEditorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
        Catch
        Finally
            ' Done in Finally so the PageEditorForm slot is cleared even if saving the bounds throws.
            ServiceRegistry.SetPageEditorForm(Nothing)
        End Try
    End Sub


    Private Sub PageEditorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetPageEditorForm(Me)
            FormLauncher.RestoreFormBounds(Me, 464, 370)
            ' Both values must be set; for example ixStart 100 and ixTop 50 put the form at left
            ' 120 and top 80, cascading it from the caller.
            If (ixStart <> -1) And (ixTop <> -1) Then
                Me.Left = ixStart + 20
                Me.Top = ixTop + 30
            End If
            If idData > 0 Then
                strsql = "SELECT * FROM PESERTA where Id = " & idData & ""
                dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, strsql, True)
                ' Only the first row is read; if none matches, the editors stay empty but the grid
                ' is still loaded.
                If dr.HasRows Then
                    dr.Read()
                    TitleEdit.Text = dr("Nama")
                    CodeEdit.Text = dr("NoPaspor")
                    TeDeskripsi.Text = dr("Nomor")
                    ContentMemo.Text = dr("Catatan")
                    dr.Close()
                    dr = Nothing
                End If
                LoadGrid()
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Error ID"), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Closes the reader if an exception left it open; translation of the captions runs
            ' whether or not loading succeeded.
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Public Sub LoadGrid()
        Try
            ' The query is kept in the shared DataAccess.ControlTypeName and then passed to
            ' FillDataTable; rows are filtered by IDPESERTA equal to idData.
            DataAccess.ControlTypeName = "SELECT * FROM PESERTA_LK as Id where IDPESERTA =" & idData
            Grid.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "kel")
            ' Columns are found by name, so a result missing any of these columns raises an
            ' exception that ends up in the alert.
            GridView.Columns("Id").Visible = False
            GridView.OptionsView.ColumnAutoWidth = True
            GridView.Columns("Nomor").Width = 60
            GridView.Columns("Nama").Width = 170
            GridView.Columns("Catatan").Width = 60
            GridView.Columns("Aksi").Width = 180
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        Try
            If idData > 0 Then
                ' The splash is shown before the check, and Finally closes it on every path,
                ' including when an existing window was only activated.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' A new window is created only when ActivateOwnedForm returns False; owning it
                ' ties it to this form.
                If Not FormLauncher.ActivateOwnedForm(Me, "FrmLKFrm") Then
                    Dim frm As New RecordGridForm29("Id", TranslationModule.Translate("Peserta Lembaga Keuangan ") & TitleEdit.Text, CStr(idData), True, True, True, Nothing, False, menuCaption, Now)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub EditButton_Click(sender As Object, e As EventArgs) Handles EditButton.Click
        Try
            If idData > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "FrmKelasUpdate") Then
                    Dim frm As New RecordGridForm45("Id", TranslationModule.Translate("Peserta Lembaga Keuangan ") & TitleEdit.Text, CStr(idData), True, True, True, Nothing, Nothing, String.Empty, CStr(idData), String.Empty)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ViewButton_Click(sender As Object, e As EventArgs) Handles ViewButton.Click
        Try
            If idData > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "FrmKelasHapus") Then
                    Dim frm As New RecordEditForm16(idData)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            ' Single quotes are doubled so text such as a'b is stored as a''b inside the literal;
            ' idData is appended without quotes.
            strsql = "UPDATE PESERTA SET Nama='" & Replace(TitleEdit.Text, "'", "''") & "', NoPaspor='" & Replace(CodeEdit.Text, "'", "''") & "', Nomor='" & Replace(TeDeskripsi.Text, "'", "''") & "', Catatan='" & Replace(ContentMemo.Text, "'", "''") & "' where ID= " & idData & ""
            DataAccess2.ExecuteWithStatus(strsql, 30, True, True, True)
        Catch ex As Exception
            ' A failed update is only reported; the editors keep the unsaved values.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


End Class
