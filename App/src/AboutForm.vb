''' <summary>
''' The customer display that ProcessingState opens on the second screen in mode 1: the current
''' item's code, name, quantity, price, amount and picture, the document total and a note. Its
''' code is not in the source; this is the plainest form that shows what its callers set.
''' </summary>
Public NotInheritable Class AboutForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemPicture As DevExpress.XtraEditors.PictureEdit

    Public Sub New()
        CodeEdit = New DevExpress.XtraEditors.TextEdit()
        ItemNameLabel = New DevExpress.XtraEditors.LabelControl()
        QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        PriceEdit = New DevExpress.XtraEditors.TextEdit()
        AmountEdit = New DevExpress.XtraEditors.TextEdit()
        TotalEdit = New DevExpress.XtraEditors.TextEdit()
        InfoEdit = New DevExpress.XtraEditors.TextEdit()
        ItemPicture = New DevExpress.XtraEditors.PictureEdit()
        ItemPicture.Dock = DockStyle.Fill
        Dim fields As New FlowLayoutPanel() With {.Dock = DockStyle.Top, .AutoSize = True}
        fields.Controls.AddRange(New Control() {CodeEdit, ItemNameLabel, QuantityEdit, PriceEdit, AmountEdit, TotalEdit, InfoEdit})
        Controls.Add(ItemPicture)
        Controls.Add(fields)
        Name = NameOf(AboutForm)
        Text = NameOf(AboutForm)
    End Sub

    Public Function GetImagePicture() As DevExpress.XtraEditors.PictureEdit
        Return ItemPicture
    End Function
End Class
