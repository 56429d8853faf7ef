''' <summary>
''' Lets the user pick a connection name in FilterCombo, then query it and show the results in
''' GridForm6 windows owned by this form. RunButton fills the combo with names. Changing the combo
''' reads that name's connection string from the registry, shows a count and binds TableLookup. The
''' other buttons reuse the combo text and TableLookup's text to build their queries. Each query
''' text is first written into DataAccess.ControlTypeName and then read back as the query argument,
''' and any exception becomes a ten-second alert.
''' </summary>
Public Class DataLookupForm
    Public Sub New()

        ' To wywołanie jest wymagane przez projektanta formularzy systemu Windows.
        InitializeComponent()

    End Sub

    Private Sub DataLookupForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        Try
            If FilterCombo.Text.Length = 0 Then
                Exit Sub
            End If
            Dim id As String = DataAccess.ReadConnectionFromRegistry(FilterCombo.Text, 10, String.Empty)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144460034)
            ' The query runs before ActivateOwnedForm is checked, so it runs on every click even
            ' when no new window opens.
            Dim ert As System.Data.DataTable = DataAccess.FillDataTableFromConnString(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144166345), id)
            ' A new grid window is created only when ActivateOwnedForm returns False.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144460120)) = False Then
                Dim frm As New GridForm6(ert, CallerVerifier.GetString2(-1144460151), 1024, 728, String.Empty, 100, 100, "", True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch error_ As Exception
            GridHelper.ShowTimedAlert(error_.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        Try
            If FilterCombo.Text.Length = 0 Then
                Exit Sub
            End If
            ' Text typed into TableLookup that matches no row of its data source ends the handler
            ' without any message.
            If TableLookup.Properties.GetDataSourceRowByDisplayValue(TableLookup.Text) Is Nothing Then
                Exit Sub
            End If
            ' Here the window check comes first, so nothing is queried when ActivateOwnedForm
            ' returns True.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144460141)) = False Then
                Dim id As String = DataAccess.ReadConnectionFromRegistry(FilterCombo.Text, 10, String.Empty)
                ' The selected table name from TableLookup is inserted twice into the query text.
                DataAccess.ControlTypeName = If(CallerVerifier.GetString2(-1144044582) + TableLookup.Text + CallerVerifier.GetString2(-1144460191) + TableLookup.Text, String.Empty)
                Dim ert As System.Data.DataTable = DataAccess.FillDataTableFromConnString(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144166345), id)
                Dim frm As New GridForm6(ert, CallerVerifier.GetString2(-1144166345), 1024, 728, String.Empty, 100, 100, "", True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch error_ As Exception
            GridHelper.ShowTimedAlert(error_.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        ' The button stays disabled while the combo is filled, and Finally re-enables it. The
        ' empty Catch drops any error without a message.
        RunButton.Enabled = False
        Try
            GridHelper.FillComboBoxItems(FilterCombo, DataAccess.GetSelectableNames(String.Empty, True), True, 12, False)
        Catch
        Finally
            RunButton.Enabled = True
        End Try

    End Sub

    Private Sub FilterCombo_EditValueChanged(sender As Object, e As EventArgs) Handles FilterCombo.EditValueChanged
        Try
            ' Clearing the combo shows an alert instead of running the queries.
            If FilterCombo.Text.Length > 0 Then
                Dim id As String = DataAccess.ReadConnectionFromRegistry(FilterCombo.Text, 10, String.Empty)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144460174)
                Dim count As Integer = DataAccess.QueryIntWithConnectionString(DataAccess.ControlTypeName, id, 30, True)
                CountLabel.Text = CallerVerifier.GetString2(-1144460231) + count.ToString
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144460286)
                Dim ert As System.Data.DataTable = DataAccess.FillDataTableFromConnString(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144166345), id)
                ' The same column name is passed for both of the first two column arguments.
                GridHelper.BindLookUpTable(TableLookup, ert, CallerVerifier.GetString2(-1144459521), CallerVerifier.GetString2(-1144459521), CallerVerifier.GetString2(-1144459569), False, 12)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144459560), 10000)
            End If
        Catch error_ As Exception
            GridHelper.ShowTimedAlert(error_.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenDetailButton_Click(sender As Object, e As EventArgs) Handles OpenDetailButton.Click
        Try
            If FilterCombo.Text.Length = 0 Then
                Exit Sub
            End If
            Dim id As String = DataAccess.ReadConnectionFromRegistry(FilterCombo.Text, 10, String.Empty)
            ' Two substrings are stripped from the lookup text, and the rest is passed through
            ' EscapeQuotes before it goes into the query.
            Dim ww As String = TableLookup.Text.Replace(CallerVerifier.GetString2(-1144185877), String.Empty).Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144459625) + AppHelper.EscapeQuotes(ww) + CallerVerifier.GetString2(-1144101247)

            Dim ert As System.Data.DataTable = DataAccess.FillDataTableFromConnString(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144166345), id)
            ' Passes the same key as SearchButton_Click, not the one LoadButton_Click uses.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144460120)) = False Then
                Dim frm As New GridForm6(ert, CallerVerifier.GetString2(-1144459733), 1024, 728, String.Empty, 100, 100, "", True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch error_ As Exception
            GridHelper.ShowTimedAlert(error_.Message.ToString, 10000)
        End Try

    End Sub

End Class
