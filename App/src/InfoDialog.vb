''' <summary>
''' The customer display that ProcessingState opens on the second screen in mode 2: the lines of
''' the current document in a grid, its code, total and a note, and two pictures. Its code is not
''' in the source; this is the plainest form that shows what its callers set.
''' </summary>
Public NotInheritable Class InfoDialog
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SecondPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsView As DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()
        CodeEdit = New DevExpress.XtraEditors.TextEdit()
        TotalEdit = New DevExpress.XtraEditors.TextEdit()
        InfoEdit = New DevExpress.XtraEditors.TextEdit()
        NoteEdit = New DevExpress.XtraEditors.TextEdit()
        FirstPicture = New DevExpress.XtraEditors.PictureEdit()
        SecondPicture = New DevExpress.XtraEditors.PictureEdit()
        ItemsGrid = New DevExpress.XtraGrid.GridControl() With {.Dock = DockStyle.Fill}
        ItemsView = New DevExpress.XtraGrid.Views.Grid.GridView(ItemsGrid)
        ItemsGrid.MainView = ItemsView
        Dim fields As New FlowLayoutPanel() With {.Dock = DockStyle.Top, .AutoSize = True}
        fields.Controls.AddRange(New Control() {CodeEdit, TotalEdit, InfoEdit, NoteEdit, FirstPicture, SecondPicture})
        Controls.Add(ItemsGrid)
        Controls.Add(fields)
        Name = NameOf(InfoDialog)
        Text = NameOf(InfoDialog)
    End Sub

    Public Function GetFirstPicture() As DevExpress.XtraEditors.PictureEdit
        Return FirstPicture
    End Function

    Public Function GetSecondPicture() As DevExpress.XtraEditors.PictureEdit
        Return SecondPicture
    End Function

    Public Function GetNoteEdit() As DevExpress.XtraEditors.TextEdit
        Return NoteEdit
    End Function
End Class
