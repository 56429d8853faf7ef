' A dialog for editing the price text and quantity of the current item held in
' ProcessingState.Current. Load copies both values into TitleEdit and AmountEdit, or warns and
' closes when nothing is selected. OK writes them back and closes the dialog. The pick, details
' and lookup buttons open helper forms that receive the same two editors, so their input is
' already in the fields when OK copies it out.
Imports DevExpress.XtraEditors

Public NotInheritable Class ItemEditForm3

    Dim qdId As Integer
    Dim articleId As Integer
    Dim groupId As Integer
    Dim spareId As Integer
    Dim articleCode As String
    Dim vatBuyText As String
    Dim vatSellText As String
    Dim isNumericArticle As Boolean
    Dim buttonCaption As String
    Dim detailCode As String


    Public Sub New(ByVal iQD As Integer, ByVal iArtID As Integer, ByVal iGrpID As Integer, ByVal iIsNumArtikel As Boolean, ByVal ArtCode As String, ByVal BtwBuyTxt As String, ByVal BtwSellTxt As String, ByVal iBtnCaption As String)
        InitializeComponent()
        ' The caption is both the window title and, through buttonCaption, the title of the form
        ' opened by the details button.
        Me.Text = iBtnCaption
        buttonCaption = iBtnCaption
        qdId = iQD
        articleId = iArtID
        groupId = iGrpID
        isNumericArticle = iIsNumArtikel
        articleCode = ArtCode
        vatBuyText = BtwBuyTxt
        vatSellText = BtwSellTxt
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub ItemEditForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not ProcessingState.Current.NotSelected Then
                TitleEdit.Text = ProcessingState.Current.PriceText
                AmountEdit.Text = CStr(ProcessingState.Current.Quantity)

                ' If Quantity converts to an empty string, the field starts at "0" instead of
                ' blank, so OK's empty check would not reject it.
                If AmountEdit.Text = String.Empty Then
                    AmountEdit.Text = "0"
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Geen artikel geselecteerd!"), TranslationModule.Translate("Even geduld aub"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ' The Finally block below still runs when the dialog closes here.
                Me.Close()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Even geduld aub"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' This runs on every path, including after a failure and after an early close.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' Only empty text is stopped here. Text that is not a number gets through and fails in
        ' CInt below.
        If AmountEdit.Text.Length = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate("Geen prijs ingevuld!"), TranslationModule.Translate("Even geduld aub"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            Try
                ' The quantity is converted before anything is written. If CInt throws on text
                ' that is not a number, the price text and quantity stay as they were, and the
                ' dialog stays open.
                Dim newQuantity As Integer = CInt(AmountEdit.Text)
                ProcessingState.Current.PriceText = TitleEdit.Text
                ProcessingState.Current.Quantity = newQuantity
                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Even geduld aub"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        End If
    End Sub

    Private Sub PickButton_Click(sender As Object, e As EventArgs) Handles PickButton.Click

        Dim searchForm As New TextEntryForm(TranslationModule.Translate("Zoek Artikel"), TitleEdit, 1, String.Empty, Nothing, Nothing)
        ' Owning the search form keeps it above this dialog. Show is modeless, so this handler
        ' returns at once, and the result appears in TitleEdit.
        Me.AddOwnedForm(searchForm)
        searchForm.Show()
    End Sub


    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles DetailsButton.Click
        Try
            ' A new entry form is created only when this call returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "extra") Then
                ' CDec fails on an edit value that is not numeric; the Catch below then shows the
                ' error. A value of "12" starts the entry form at 12D.
                Dim numberForm = New NumberEntryForm(buttonCaption, 0, String.Empty, detailCode, 0, AmountEdit, CDec(AmountEdit.EditValue), Nothing, False, False)
                Me.AddOwnedForm(numberForm)
                numberForm.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Even geduld aub"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub LookupNameButton_Click(sender As Object, e As EventArgs) Handles LookupNameButton.Click
        AppHelper.OpenEditorForm(TitleEdit, TitleEdit.Text, False, Nothing, True, True, 0, False, Nothing)
    End Sub

    Private Sub LookupAmountButton_Click(sender As Object, e As EventArgs) Handles LookupAmountButton.Click
        AppHelper.OpenEditorForm(AmountEdit, AmountEdit.Text, False, Nothing, True, True, 0, False, Nothing)
    End Sub
End Class
