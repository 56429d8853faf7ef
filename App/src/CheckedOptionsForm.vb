Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class CheckedOptionsForm
    Private Sub CheckedOptionsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Grid passed in by the caller; Save writes the result into its focused row, and warns instead
    ''' if it is Nothing.
    ''' </summary>
    Dim gridview1 As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Comma-separated option numbers from the caller, read once on Load to pre-check the boxes.
    ''' </summary>
    Dim selectedlist As String

    ''' <summary>
    ''' The caption comes from fname, and IDs defaults to empty, so no box starts checked.
    ''' </summary>
    Public Sub New(ByVal fname As String, ByVal bate As GridView, Optional ByVal IDs As String = "")
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = fname
        selectedlist = IDs
        Me.gridview1 = bate
    End Sub

    Private Sub CheckedOptionsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Splitting "2, ,5" gives "2", " " and "5": the blank entry is skipped and
            ' OptionCheck2 and OptionCheck5 get checked. An empty list yields a single blank
            ' entry, so nothing happens.
            Dim ids() As String = selectedlist.Split(","c)
            For i = 0 To ids.Length - 1
                If ids(i).Trim.Length > 0 Then
                    ' Convert.ToInt32 accepts surrounding spaces, but a non-numeric entry throws.
                    ' The Catch then shows the timed alert, and the entries after it are not
                    ' processed.
                    Dim id = Convert.ToInt32(ids(i))
                    Dim ck = getcheckld(id)
                    ' Numbers outside 1–12 have no check box, so the user gets a warning that
                    ' includes the number and the loop moves on.
                    If ck Is Nothing Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(Strings._22061), id), TranslationModule.Translate(Strings._17047), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        ck.Checked = True
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form and toolbar are translated even when
            ' parsing the ID list failed.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
        End Try


    End Sub

    Private Sub CloseItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub
    ''' <summary>
    ''' Maps 1 through 12 to OptionCheck1 through OptionCheck12 and returns Nothing for any other
    ''' number, which Load reports to the user.
    ''' </summary>
    Private Function getcheckld(ByVal id As Integer) As CheckEdit
        Try
            If id = 1 Then
                Return OptionCheck1
            End If
            If id = 2 Then
                Return OptionCheck2
            End If
            If id = 3 Then
                Return OptionCheck3
            End If
            If id = 4 Then
                Return OptionCheck4
            End If
            If id = 5 Then
                Return OptionCheck5
            End If
            If id = 6 Then
                Return OptionCheck6
            End If
            If id = 7 Then
                Return OptionCheck7
            End If
            If id = 8 Then
                Return OptionCheck8
            End If
            If id = 9 Then
                Return OptionCheck9
            End If
            If id = 10 Then
                Return OptionCheck10
            End If
            If id = 11 Then
                Return OptionCheck11
            End If
            If id = 12 Then
                Return OptionCheck12
            End If
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds the saved value by appending a piece for each checked box in box order, from 1 to 12.
    ''' </summary>
    Private Function getselects() As String
        Dim sid As String = String.Empty
        Try
            If OptionCheck1.Checked Then
                sid &= Strings._22044
            End If
            If OptionCheck2.Checked Then
                sid &= Strings._22064
            End If
            If OptionCheck3.Checked Then
                sid &= Strings._22065
            End If
            If OptionCheck4.Checked Then
                sid &= Strings._22606
            End If
            If OptionCheck5.Checked Then
                sid &= Strings._22075
            End If
            If OptionCheck6.Checked Then
                sid &= Strings._22044 & ","
            End If
            If OptionCheck7.Checked Then
                sid &= Strings._22094 & ","
            End If
            If OptionCheck8.Checked Then
                sid &= Strings._22095 & ","
            End If
            If OptionCheck9.Checked Then
                sid &= "9,"
            End If
            If OptionCheck10.Checked Then
                sid &= "10,"
            End If
            If OptionCheck11.Checked Then
                sid &= "11,"
            End If
            If OptionCheck12.Checked Then
                sid &= "12,"
            End If
            ' Drops the last character of the built string. With only boxes 9 and 11 checked,
            ' "9,11," becomes "9,11". With nothing checked, the result stays empty.
            If sid.Length > 0 Then
                sid = sid.Substring(0, sid.Length - 1)
            End If
            Return sid
        Catch ex As Exception
            Return sid
        End Try
    End Function
    ''' <summary>
    ''' The form stays open when there is no grid, so the user can still close it manually.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            If gridview1 Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(Strings._21774), TranslationModule.Translate(Strings._17047), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Stores the selection in the focused row's cell, in the column whose name is given by
            ' Strings._22079, then closes the form. Any exception is shown as a timed alert and
            ' leaves the form open.
            gridview1.SetRowCellValue(gridview1.FocusedRowHandle, gridview1.Columns(Strings._22079), getselects)
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
