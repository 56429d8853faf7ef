' Edits six item invoice defaults for one item, using JsonMemo as the JSON copy between the stored
' value and the edit fields. On load, a query built from the item id in _spis fills JsonMemo, and
' ButtonRead_Click parses it into the fields. ShareButton_Click works the other way: it serializes
' the fields back into JsonMemo and sends them with the item id. Other handlers fill fields with
' fixed values or with text from another form.
Imports Newtonsoft.Json

Public NotInheritable Class ItemDetailsForm
    ''' <summary>
    ''' Item id kept as text for building command strings; the default id 0 becomes "0".
    ''' </summary>
    Private _spis As String
    Private _spisA As String

    Public Sub New(Optional itemId As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _spis = CStr(itemId)
    End Sub

    Private Sub Thema_Spis_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' JsonMemo must be filled first, because ButtonRead_Click parses JsonMemo rather than
            ' the query result.
            JsonMemo.Text = DataAccess2.ExecuteScalarString("/cpvCode:" + _spis.ToString)
            ButtonRead_Click()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd wczytania okna danych: " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ButtonRead_Click()
        Try
            ' If parsing or a field read fails, the alert is shown, and fields assigned before the
            ' failure keep their new text.
            Dim c As InvoiceModels.InvoiceDefaults = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceModels.InvoiceDefaults)(JsonMemo.Text)
            CpvEdit.Text = c.CPV
            SchemeEdit.Text = c.Scheme
            SchemeVersionEdit.Text = c.SchemeVersion
            ItemInfoDescriptionEdit.Text = c.itemInfoDescription
            SellerIdentifierEdit.Text = c.sellerIdentifier
            CountryOfOriginEdit.Text = c.countryOfOrigin
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd odczytu EDIT: " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ButtonWrite_Click()
        Try
            ' A fresh object means only these six properties come from the form; any other
            ' properties keep their defaults.
            Dim c As New InvoiceModels.InvoiceDefaults
            c.CPV = CpvEdit.Text
            c.Scheme = SchemeEdit.Text
            c.SchemeVersion = SchemeVersionEdit.Text
            c.itemInfoDescription = ItemInfoDescriptionEdit.Text
            c.sellerIdentifier = SellerIdentifierEdit.Text
            c.countryOfOrigin = CountryOfOriginEdit.Text
            JsonMemo.Text = JsonConvert.SerializeObject(c)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd zapisy do EDIT: " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ShareButton_Click(sender As Object, e As EventArgs) Handles ShareButton.Click
        Try
            ' Serializing first makes JsonMemo match the current edits before it is sent.
            ButtonWrite_Click()
            ' The JSON has its quotes escaped before it goes into the command, and the item id
            ' follows "/CPV:".
            DataAccess.ControlTypeName = "/cnvCPV:" + AppHelper.EscapeQuotes(JsonMemo.Text) + "/CPV:" + _spis.ToString
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd aktualizacji płatności: " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub Thema_Spis_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Alt+Shift+D fills all six fields with fixed sample values.
        If (e.KeyCode = System.Windows.Forms.Keys.D And e.Alt And e.Shift) Then
            CpvEdit.Text = "39900000-6"
            SchemeEdit.Text = "9"
            SchemeVersionEdit.Text = String.Empty
            ItemInfoDescriptionEdit.Text = "Samochody"
            SellerIdentifierEdit.Text = "2"
            CountryOfOriginEdit.Text = "PL | EU"
        End If
    End Sub

    Private Sub FillCpvButton_Click(sender As Object, e As EventArgs) Handles FillCpvButton.Click
        CpvEdit.Text = ExportHelper.PickFromDataFile()
    End Sub

    Private Sub FillDescriptionButton_Click(sender As Object, e As EventArgs) Handles FillDescriptionButton.Click
        ItemInfoDescriptionEdit.Text = ServiceRegistry.GetDataEntryForm5().TitleBox.Text
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        Try
            ' Only three fields are reset, so if reading the other form fails, the first two are
            ' already changed.
            SchemeEdit.Text = "9"
            CountryOfOriginEdit.Text = "mercedes_czesci"
            ItemInfoDescriptionEdit.Text = ServiceRegistry.GetDataEntryForm5().TitleBox.Text

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd ustawienia wartości domyślnych: " + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
