' A selection dialog that runs the query passed to its constructor once the form loads and adds
' one check button to ItemsPanel for each returned row, using the size, border, arrow, image,
' colour and font settings it was given. Local mode reads rows through a SQL Server reader, and
' any other mode reads them through OleDb. Choosing Select copies the checked button's Tag and
' text onto the target button and closes the dialog. The constructor must store the query and
' settings before Load fires, because the Load handler reads them.
Imports System.Data.OleDb

Public NotInheritable Class ItemPickerForm3
    ''' <summary>
    ''' The constructor only stores its arguments. No query runs and the target button is untouched
    ''' until the form loads and the user picks an item.
    ''' </summary>
    Sub New(ByVal title As String, ByVal query As String, ByVal buttonWidth As Integer, ByVal buttonHeight As Integer, ByVal borderWidth As Integer, ByVal showArrow As Boolean, ByVal imageUrl As String, ByVal imageValue As String, ByVal color As String, ByVal fontName As String, ByVal fontSize As Integer, ByVal targetButton As DevExpress.XtraEditors.SimpleButton, ByVal prefix As String)
        InitializeComponent()
        Text = title
        olisBareEV = query
        MyGroupControl = targetButton
        addCategorieEV = prefix
        '
        elementWidth = buttonWidth
        ELementHeigth = buttonHeight
        ELementBorder = borderWidth
        ElementSensFleche = showArrow
        ElementImgURL = imageUrl
        ElementImgValue = imageValue
        ElementColor = color
        ElementFont = fontName
        ElementFontsize = fontSize


    End Sub


    Dim elementWidth As Integer
    Dim ELementHeigth As Integer
    Dim ELementBorder As Integer
    Dim ElementSensFleche As Boolean
    Dim ElementImgURL As String
    Dim ElementImgValue As String
    Dim ElementColor As String
    Dim ElementFont As String
    Dim ElementFontsize As Integer
    Dim olisBareEV As String
    Dim MyGroupControl As DevExpress.XtraEditors.SimpleButton
    Dim addCategorieEV As String
    Private catalogueSelectedID As Integer

    Private Sub AffichageCatalogue(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ItemsPanel.SuspendLayout()
            If DataAccess.IsLocalMode Then
                ' Each row passes column 1 and then column 0 to AddCheckButton, so the query must
                ' return at least two columns. The Finally block closes the reader even if
                ' building a button throws.
                Dim dr As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, olisBareEV, True)
                Try
                If dr.HasRows Then
                    While dr.Read
                        ProcessingState.AddCheckButton(ItemsPanel, dr.Item(1), dr.Item(0), elementWidth, ELementHeigth, ELementBorder, AddressOf Checked_Chang, ElementSensFleche, ElementImgURL, ElementImgValue, ElementColor, ElementFont, ElementFontsize, Nothing)
                    End While
                End If
                Finally
                    dr.Close()
                End Try
                dr = Nothing
            Else
                ' This is the OleDb branch, which mirrors the local branch, including the column
                ' order and closing the reader in Finally.
                Dim dr As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, olisBareEV, True)
                Try
                If dr.HasRows Then
                    While dr.Read
                        ProcessingState.AddCheckButton(ItemsPanel, dr.Item(1), dr.Item(0), elementWidth, ELementHeigth, ELementBorder, AddressOf Checked_Chang, ElementSensFleche, ElementImgURL, ElementImgValue, ElementColor, ElementFont, ElementFontsize, Nothing)
                    End While
                End If
                Finally
                    dr.Close()
                End Try
                dr = Nothing
            End If


            ' Once all rows are added, SetAllChecked is called with True across the panel, the
            ' same call the ExpandAll button makes.
            ProcessingState.SetAllChecked(ItemsPanel, True)
        Catch ex As Exception
            ' Any load error is shown in a message box, and the form stays open with whatever
            ' buttons were already added.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Erreur"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' ResumeLayout pairs with the SuspendLayout at the top and runs on both success and
            ' failure. Translation also runs either way.
            ItemsPanel.ResumeLayout()
            TranslationModule.TranslateForm(Me, BarManager, Nothing)

        End Try


    End Sub


    Private Sub Checked_Chang(ByVal sender As Object, ByVal e As System.EventArgs)

        Try



            ' The sender is converted implicitly to a CheckButton. A failed conversion is caught
            ' by the empty Catch and ignored.
            Dim IsRct As DevExpress.XtraEditors.CheckButton = sender
            If IsRct.Checked Then
                catalogueSelectedID = IsRct.Tag
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub SelectButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectButton.ItemClick
        Try

            ' If FindChecked returns Nothing, a warning is shown and the dialog stays open.
            Dim It = ProcessingState.FindChecked(ItemsPanel)

            If It Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Aucune catégorie n'a été selectionée!"), TranslationModule.Translate("Erreur"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            MyGroupControl.Tag = It.Tag
            ' With prefix "Cat" and item text "Books", the target button shows "Cat:Books*".
            MyGroupControl.Text = addCategorieEV & ":" & It.Text & "*"
            Me.Close()


        Catch ex As Exception

        End Try
    End Sub

    Private Sub CancelBarButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CancelBarButton.ItemClick
        ' Cancel closes the dialog without touching the target button's Tag or Text.
        Me.Close()
    End Sub

    Private Sub ExpandAllButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandAllButton.ItemClick
        ProcessingState.SetAllChecked(ItemsPanel, True)
    End Sub

    Private Sub CollapseAllButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseAllButton.ItemClick
        ProcessingState.SetAllChecked(ItemsPanel, False)
    End Sub
End Class
