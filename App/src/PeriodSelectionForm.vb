' Loads one discount header with its newest detail row, shows its remarks, code and dates, and
' lets the user pick a new code to write back. The load handler stores the header's start and end
' dates in fields, and the confirm handler reuses them for the overlap check, so loading must come
' first. If no row was found, those dates stay at their default value. DataAccess.IsDirty decides
' whether the SqlClient or the OleDb path runs the query.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public NotInheritable Class PeriodSelectionForm
    ''' <summary>
    ''' Header key, used by the load query, the overlap check and the update filter.
    ''' </summary>
    Dim vPKID As Integer
    ''' <summary>
    ''' Used only in the lookup query for the code editor.
    ''' </summary>
    Dim vRefNo As Integer
    Dim vFrom As Date
    Dim vTo As Date
    Public Sub New(ByVal headerId As Integer, ByVal refNo As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        vPKID = headerId
        vRefNo = refNo
    End Sub
    Private Sub PeriodSelectionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sorting the detail rows by pkid descending with LIMIT 1 reads only the newest detail
            ' row of this header.
            DataAccess.ControlTypeName = "SELECT h.date_start, h.date_end, h.remarks,d.code FROM tdiscount_h as h, tdiscount_d as d WHERE h.trackId=d.trackId and h.pkid=" & vPKID.ToString & " ORDER BY d.pkid DESC LIMIT 1;"
            If DataAccess.IsDirty Then
                Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If dr.HasRows Then
                        dr.Read()
                        vFrom = dr("date_start")
                        vTo = dr("date_end")
                        StartDateLabel.Text = dr("remarks") & " : " & dr("code")
                        EndDateLabel.Text = dr("date_start") & " : " & dr("date_end")
                    End If
                Finally
                    ' Closing in Finally frees the reader even when reading a column throws.
                    dr.Close()
                End Try
                dr = Nothing
            Else
                Dim dr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If dr.HasRows Then
                        dr.Read()
                        vFrom = dr("date_start")
                        vTo = dr("date_end")
                        StartDateLabel.Text = dr("remarks") & " : " & dr("code")
                        EndDateLabel.Text = dr("date_start") & " : " & dr("date_end")
                    End If
                Finally
                    dr.Close()
                End Try
                dr = Nothing
            End If

            ' An empty value hides the code editor. Otherwise the editor is filled with codes
            ' taken from the header vRefNo.
            MessageLabel.Text = FormLauncher.PostalCode
            If MessageLabel.Text.Length = 0 Then
                CodeEditor.Visible = False
            Else
                ' The query is kept in Tag and read back on the next line to bind the lookup.
                CodeEditor.Tag = "SELECT code from tdiscount_h WHERE pkid=" & vRefNo.ToString & " and code<>" & DataAccess.FormatLabelText("[Blank]", "'", False) & ";"
                GridHelper.BindLookUpFromFile(CodeEditor, CStr(CodeEditor.Tag), "code", "code", "Blank", False, 12)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        Try
            ' .Date drops the time part. When the range is not available, the code returns early
            ' and nothing is updated.
            If BookingRules.IsDateRangeAvailable(vFrom.Date, vTo.Date, CodeEditor.EditValue, vPKID, True, False) = False Then
                XtraMessageBox.Show("Discount overlap with existing one", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Single quotes are doubled, so ab'c is written as 'ab''c'.
            DataAccess.ControlTypeName = "update tdiscount_d set code='" & CodeEditor.EditValue.ToString.Replace("'", "''") & "' where Xrefid=" & vPKID.ToString
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)

            DataAccess.ControlTypeName = "select COUNT(*) from tdiscount_d where Xrefid <> " & vPKID.ToString & ";"
            Dim nCheck As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If nCheck > 0 Then
                DataAccess.ControlTypeName = "update tdiscount_d set code='" & CodeEditor.EditValue.ToString.Replace("'", "''") & "' where Xrefid=" & vPKID.ToString
                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
            End If

            ' Reloads the list on the other form so it shows the new code.
            ServiceRegistry.GetGridDataForm5().RefreshList(Nothing, Nothing)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
