''' <summary>
''' Fills a start and end date from database queries and hands them to the import form's RunImport.
''' On load, ReferenceDateEdit is copied from the import form's PathBox before UpdateEndDate and
''' UpdateStartDate run, because both queries pass that text as their second argument. In each
''' query, 1970-01-01 is the starting value and the default, and the box is coloured AliceBlue when
''' that value is kept.
''' </summary>
Public Class DateRangeForm5
    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        Try
            ' The end date is passed first and the start date second, each through
            ' SwapDayMonthFormat; any exception is silently ignored.
            ServiceRegistry.GetDataImportForm().RunImport(AppHelper.SwapDayMonthFormat(EndDateEdit.Text), AppHelper.SwapDayMonthFormat(StartDateEdit.Text))
        Catch
        End Try
    End Sub

    Private Sub DateRangeForm5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub DateRangeForm5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReferenceDateEdit.Text = ServiceRegistry.GetDataImportForm().PathBox.Text
            UpdateEndDate()
            UpdateStartDate()
            FormLauncher.RestoreFormBounds(Me, 615, 200)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Sub UpdateStartDate()
        Try
            Dim enkucuk As Object = CDate("1970-01-01")
            DataAccess.ControlTypeName = "SELECT MIN(termin) AS enkucuk FROM YariSatisLar "
            Dim yuklenecek As Object = DataAccess2.ExecuteScalarOnDatabase(DataAccess.ControlTypeName, ReferenceDateEdit.Text)

            If Not yuklenecek Is DBNull.Value Then
                ' A DBNull result leaves the 1970-01-01 default in place; otherwise the later
                ' value wins, so a minimum of 1965-03-01 still yields 1970-01-01.
                If yuklenecek > enkucuk Then enkucuk = yuklenecek
            End If

            If Not yuklenecek Is DBNull.Value Then
                If yuklenecek > enkucuk Then enkucuk = yuklenecek
            End If


            ' AliceBlue marks that the default was kept; Azure marks a date taken from the query.
            If enkucuk = CDate("1970-01-01") Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If

            StartDateEdit.EditValue = enkucuk

        Catch
        End Try

    End Sub
    Sub UpdateEndDate()

        Try
            Dim enbuyuk As Object = CDate("1970-01-01")

            DataAccess.ControlTypeName = " SELECT MAX(termin) AS enbuyuk FROM Siparisler   "
            ' As in UpdateStartDate, the query goes through DataAccess.ControlTypeName before it
            ' is executed.
            Dim yuklenecek As Object = DataAccess2.ExecuteScalarOnDatabase(DataAccess.ControlTypeName, ReferenceDateEdit.Text)
            If Not yuklenecek Is DBNull.Value Then
                If yuklenecek < enbuyuk Then enbuyuk = yuklenecek
            End If

            If enbuyuk = CDate("1970-01-01") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            EndDateEdit.EditValue = enbuyuk
        Catch
        End Try

    End Sub
End Class
