' Shows three comma-separated lists with their entry counts and lets the user rewrite or delete
' AMB_02 rows based on them. The load handler splits the constructor strings into the array
' fields, and the three button handlers later read those arrays. Each button asks for
' confirmation, builds one SQL statement per non-blank entry and passes the batch to
' DataAccess2.RunScriptsWithProgressAndSql. It then makes RecordGridForm11 reload and relabel with
' fKeterangan while isUpdating is raised.
Imports DevExpress.XtraEditors

Public NotInheritable Class ListProcessForm
    ''' <summary>
    ''' Raw comma-separated text from the constructor. The three strings are kept whole for the
    ''' memos and for PonerEtiquetas, and their split forms live in the array fields below.
    ''' </summary>
    Dim fNoFakturTransfer As String
    Dim fSatuan As String
    Dim fKeterangan As String
    ''' <summary>
    ''' Filled from fNoFakturTransfer at load. Each non-blank entry becomes one UPDATE.
    ''' </summary>
    Dim fSatuan_Arr() As String
    ''' <summary>
    ''' Filled from fSatuan at load. Only its length is read, for the second count label.
    ''' </summary>
    Dim fBarcode_upload() As String
    ''' <summary>
    ''' Filled from fKeterangan at load. Each non-blank entry becomes one DELETE.
    ''' </summary>
    Dim fBarcode_baru() As String
    Dim fSingle_Barcode As String
    ''' <summary>
    ''' Set to vbCrLf before each UPDATE loop and put in front of every UPDATE, so each of those
    ''' statements starts on a new line.
    ''' </summary>
    Dim fFileName_Temp As String

    Public Sub New(ByVal _NoFakturTransfer As String, ByVal _Satuan As String, ByVal _Keterangan As String)
        ' Call the Form designer-generated code.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        fNoFakturTransfer = _NoFakturTransfer
        fSatuan = _Satuan
        fKeterangan = _Keterangan
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the text fits inside a '...' SQL literal, e.g. O'Brien becomes
    ''' O''Brien. Convert.ToString turns Nothing into an empty string, so an empty lookup yields ''.
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub CreateNewLocalVar(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Try
                ' Split keeps empty pieces, so "A,,B" gives three entries and an empty string
                ' gives one. The labels below count all of them, while the buttons skip the blank
                ' ones.
                fSatuan_Arr = fNoFakturTransfer.Split(","c)
                fBarcode_upload = fSatuan.Split(","c)
                fBarcode_baru = fKeterangan.Split(","c)

                FirstListMemo.Text = fNoFakturTransfer
                FirstCountLabel.Text = TranslationModule.Translate("Total ID Upload") & " [" & fSatuan_Arr.Length.ToString & "]"
                SecondListMemo.Text = fSatuan
                SecondCountLabel.Text = TranslationModule.Translate("Total Barcode Baru") & " [" & fBarcode_upload.Length.ToString & "]"
                ThirdListMemo.Text = fKeterangan
                ThirdCountLabel.Text = TranslationModule.Translate("Total Scan C00") & " [" & fBarcode_baru.Length.ToString & "]"

                ' Both lookups share one AssetLokal table. PrimaryLookUp feeds RunButton and
                ' SecondaryLookUp feeds ApplyAllButton.
                Dim Data_Scanner As DataTable = RemoteSync.LoadSortedTree("AssetLokal", String.Empty)
                GridHelper.BindLookUpTable(PrimaryLookUp, Data_Scanner, Data_Scanner.TableName, "AssetLokal", "AssetLokal", False, 18)
                GridHelper.BindLookUpTable(SecondaryLookUp, Data_Scanner, Data_Scanner.TableName, "AssetLokal", "AssetLokal", False, 18)
            Catch ex As Exception
                ' Errors are shown rather than rethrown, so the form still opens.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Placed in Finally so the captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        Try
            ' Only Yes proceeds. No, Cancel and the default second button all leave everything
            ' unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda yakin?"), TranslationModule.Translate("Konfirmasi"),
                                  MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                  MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                fFileName_Temp = vbCrLf
                Dim ListAss As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' Maximum counts blank entries too, but only non-blank ones step, so with blanks
                ' the bar stops short of full.
                ProgressBar.Properties.Maximum = fSatuan_Arr.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To fSatuan_Arr.Length - 1
                    If Not fSatuan_Arr(i).Trim = String.Empty Then
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        ' DoEvents lets the bar repaint while statements are built, and it also
                        ' lets other UI events run in the middle of the loop.
                        Application.DoEvents()
                        ' Local mode matches AssetBarcode against the entry. Otherwise AssetLokal
                        ' is matched against the entry, or AssetBarcode against
                        ' DataAccess.ConfigFileName. Both forms also match rows that already hold
                        ' the chosen AssetLokal. SET writes the trimmed entry, while WHERE uses
                        ' the entry as split.
                        If DataAccess.IsLocalMode Then
                            fSingle_Barcode = "UPDATE AMB_02 Set AssetBarcode = '" & SqlValue(fSatuan_Arr(i).Trim) & "', AssetLokal = '" & SqlValue(PrimaryLookUp.EditValue) & "' where AssetBarcode  = '" & SqlValue(fSatuan_Arr(i)) & "' OR AssetLokal  = '" & SqlValue(PrimaryLookUp.EditValue) & "';"
                        Else
                            fSingle_Barcode = "UPDATE AMB_02 Set AssetBarcode = '" & SqlValue(fSatuan_Arr(i).Trim) & "', AssetLokal = '" & SqlValue(PrimaryLookUp.EditValue) & "' where AssetLokal  = '" & SqlValue(fSatuan_Arr(i)) & "' OR AssetLokal  = '" & SqlValue(PrimaryLookUp.EditValue) & "' OR AssetBarcode  = '" & SqlValue(DataAccess.ConfigFileName) & "';"
                        End If

                        ListAss.Add(fFileName_Temp & fSingle_Barcode)
                    End If
                Next
                ' If every entry is blank nothing is sent, yet the grid refresh below still runs.
                If ListAss.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListAss, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' isUpdating is raised around the reload and PonerEtiquetas calls and lowered
                ' afterwards. The same four-step refresh ends every button handler.
                ServiceRegistry.GetRecordGridForm11().isUpdating = True
                ServiceRegistry.GetRecordGridForm11().BarButtonItem3_Click(Nothing, Nothing)
                ServiceRegistry.GetRecordGridForm11().PonerEtiquetas(fKeterangan)
                ServiceRegistry.GetRecordGridForm11().isUpdating = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SecondaryButton_Click(sender As Object, e As EventArgs) Handles SecondaryButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda yakin?"), TranslationModule.Translate("Konfirmasi"),
                                  MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                  MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim ListItem As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = fBarcode_baru.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To fBarcode_baru.Length - 1
                    If Not fBarcode_baru(i).Trim = String.Empty Then
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' Each non-blank fBarcode_baru entry deletes the rows with that
                        ' AssetLokal, and the entry is matched untrimmed.
                        ListItem.Add("DELETE AMB_02 WHERE AssetLokal = '" & SqlValue(fBarcode_baru(i)) & "';")
                    End If
                Next
                If ListItem.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListItem, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetRecordGridForm11().isUpdating = True
                ServiceRegistry.GetRecordGridForm11().BarButtonItem3_Click(Nothing, Nothing)
                ServiceRegistry.GetRecordGridForm11().PonerEtiquetas(fKeterangan)
                ServiceRegistry.GetRecordGridForm11().isUpdating = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Combines SecondaryButton's deletes with an UPDATE pass that uses SecondaryLookUp. Everything
    ''' goes into one list, so a single RunScriptsWithProgressAndSql call receives the deletes
    ''' first, then the updates.
    ''' </summary>
    Private Sub ApplyAllButton_Click(sender As Object, e As EventArgs) Handles ApplyAllButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda yakin?"), TranslationModule.Translate("Konfirmasi"),
                                  MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                  MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim ListItem As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = fBarcode_baru.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' Blank entries produce no DELETE and no progress step.
                For i As Integer = 0 To fBarcode_baru.Length - 1
                    If Not fBarcode_baru(i).Trim = String.Empty Then
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ListItem.Add("DELETE AMB_02 WHERE AssetLokal = '" & SqlValue(fBarcode_baru(i)) & "';")
                    End If
                Next

                fFileName_Temp = vbCrLf

                ' The bar restarts from zero for the second pass, so from here on it tracks only
                ' the updates being built.
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = fSatuan_Arr.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To fSatuan_Arr.Length - 1
                    If Not fSatuan_Arr(i).Trim = String.Empty Then
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' This UPDATE always uses the non-local WHERE form, whatever
                        ' DataAccess.IsLocalMode says.
                        fSingle_Barcode = "UPDATE AMB_02 Set AssetBarcode = '" & SqlValue(fSatuan_Arr(i).Trim) & "', AssetLokal = '" & SqlValue(SecondaryLookUp.EditValue) & "' where AssetLokal  = '" & SqlValue(fSatuan_Arr(i)) & "' OR AssetLokal  = '" & SqlValue(SecondaryLookUp.EditValue) & "' OR AssetBarcode  = '" & SqlValue(DataAccess.ConfigFileName) & "';"

                        ListItem.Add(fFileName_Temp & fSingle_Barcode)
                    End If
                Next
                ' The count is above zero if either pass added a statement.
                If ListItem.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, ListItem, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetRecordGridForm11().isUpdating = True
                ServiceRegistry.GetRecordGridForm11().BarButtonItem3_Click(Nothing, Nothing)
                ServiceRegistry.GetRecordGridForm11().PonerEtiquetas(fKeterangan)
                ServiceRegistry.GetRecordGridForm11().isUpdating = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
