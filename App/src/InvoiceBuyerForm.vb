' Edits a buyer record that is stored as JSON in one row of tblHadFieldTable, chosen by the field
' number passed to the constructor. On load it fills the party lookup, reads that row's JSON into
' the memo, and copies buyerIdentifier, buyerReference and Parastatiko into the editors. Saving
' runs the reverse copy from the editors into the memo, then writes the memo text back to the same
' row. The two reference fields can also be filled from a row picked in a grid built from a local
' XML file.
Imports System.IO
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Public NotInheritable Class InvoiceBuyerForm

    ''' <summary>
    ''' Holds the constructor's number as text; it goes unquoted into both the SELECT and the
    ''' UPDATE, so reading and saving act on the same FieldName row.
    ''' </summary>
    Private _fieldKey As String
    Private _fieldValue As String

    Public Sub New(Optional fieldNumber As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _fieldKey = fieldNumber
    End Sub

    Private Sub InvoiceBuyerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            PartyLookup.Tag = "Select AriXml from " & DataAccess.FormatLabelText("Tbl%%", String.Empty, False) & ") Order By 1"
            GridHelper.BindLookUpFromFile(PartyLookup, CStr(PartyLookup.Tag), "CodeName", "AriXml", String.Empty, False, 12)

            ' The memo must be filled before SimpleButton4_Click runs, because that method parses
            ' the memo text and does not query the database.
            JsonMemo.Text = DataAccess2.ExecuteScalarString("Select FieldValue from tblHadFieldTable where FieldName = " & _fieldKey.ToString)
            SimpleButton4_Click()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SimpleButton4_Click()
        Try

            Dim OutputXml As InvoiceModels.BuyerInfo = JsonConvert.DeserializeObject(Of InvoiceModels.BuyerInfo)(JsonMemo.Text)
            ' When deserialization yields Nothing, the editors keep their current values;
            ' malformed JSON throws instead and is shown in the timed alert.
            If OutputXml Is Nothing Then Exit Sub

            BuyerIdentifierEdit.Text = OutputXml.buyerIdentifier
            BuyerReferenceEdit.Text = OutputXml.buyerReference
            PartyLookup.EditValue = OutputXml.Parastatiko

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SimpleButton3_Click()
        Try

            ' A new object is built, so the saved JSON carries only the three properties set here
            ' from the editors. Any other BuyerInfo properties take whatever values a new
            ' BuyerInfo has, not the ones that were stored.
            Dim InputXml As New InvoiceModels.BuyerInfo
            InputXml.buyerIdentifier = BuyerIdentifierEdit.Text
            InputXml.buyerReference = BuyerReferenceEdit.Text
            InputXml.Parastatiko = PartyLookup.EditValue
            JsonMemo.Text = JsonConvert.SerializeObject(InputXml)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try

            ' This refreshes the memo from the editors first, because the UPDATE below saves the
            ' memo text and not the editor values.
            SimpleButton3_Click()

            DataAccess.ControlTypeName = "Update tblHadFieldTable Set FieldValue = '" & AppHelper.EscapeQuotes(JsonMemo.Text) & "' Where FieldName = " & _fieldKey.ToString
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα κατά την αποθήκευση " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub InvoiceBuyerForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Alt+Shift+D only changes the editors; nothing reaches the database until Preview is
        ' pressed.
        If e.KeyCode = Keys.D And e.Alt And e.Shift Then
            BuyerIdentifierEdit.Text = ""
            BuyerReferenceEdit.Text = "00000025"
        End If
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try

            Dim ArXml As String = AppHelper.CombinePathSegments(Application.StartupPath & "\ΒάσειςΧρηστών\", "ΒάσειςΧρηστών.xml")
            ' If the user answers No or Cancel, the method returns. After Yes, it seeds one empty
            ' entry and runs the progress form; if the file is still missing, ReadXml throws into
            ' the alert.
            If Not File.Exists(ArXml) Then
                If XtraMessageBox.Show("Δεν βρέθηκε το Αρχείο " & ArXml & "  Θέλεις να διαμορφωθεί αυτόματα ??", "ΠΡΟΣΟΧΗ !!", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    PaymentGateway2.Entries.Clear()
                    PaymentGateway2.Entries.Add(New PaymentGateway2.GridRow With {._referenceOne = "", ._referenceTwo = ""})

                    Dim MyForm93 As UpdateProgressForm = New UpdateProgressForm(True)
                    Me.AddOwnedForm(MyForm93)
                    MyForm93.ShowDialog()
                    MyForm93.Dispose()
                Else
                    Return
                End If
            End If

            Dim userDbSet As New DataSet
            Dim Dttb As DataTable = New DataTable

            userDbSet = New DataSet
            userDbSet.ReadXml(ArXml, XmlReadMode.ReadSchema)

            If userDbSet.Tables("ΒάσειςΧρηστών") Is Nothing Then
                XtraMessageBox.Show("Εσωτερική αλλοίωση βάσης δεδομένων", "Σφάλμα κατά το άνοιγμα πίνακα", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dttb = userDbSet.Tables("ΒάσειςΧρηστών")

            ' Setting CodeName as the key throws if that column holds duplicate or null values.
            Dttb.PrimaryKey = New DataColumn() {Dttb.Columns("CodeName")}

            Dim ss As RecordBrowserForm = New RecordBrowserForm(Dttb, 1024, 728, "ΒάσειςΧρηστών", Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            Me.AddOwnedForm(ss)
            ss.ShowDialog()
            ss.Dispose()
            ' The picked row is read from the shared FormLauncher.CurrentRow after the dialog
            ' closes; when it is Nothing, both editors stay unchanged.
            If FormLauncher.CurrentRow IsNot Nothing Then
                BuyerIdentifierEdit.Text = FormLauncher.CurrentRow("Αριθμός Παραγγελίας")
                BuyerReferenceEdit.Text = FormLauncher.CurrentRow("Αριθμός Συμβάσεως")
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα κατά την αποθήκευση " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub LookupButton_Click(sender As Object, e As EventArgs) Handles LookupButton.Click
        FormLauncher.OpenSelectedItemForm(PartyLookup)
    End Sub

End Class
