''' <summary>
''' The shipment list whose selected rows BarGridForm sends. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class Kargolar
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()
        Name = NameOf(Kargolar)
        Text = NameOf(Kargolar)
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    End Sub
End Class
