''' <summary>
''' The ledger grid that BukuBesar and BatchFilterForm open; ServiceRegistry holds it. Its code is not in the source: this is the plainest form its callers need, so its refresh methods do nothing.
''' </summary>
Public NotInheritable Class GridDataForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Public _filterId As Integer
    Public _isFiltered As Boolean

    Public Sub RefreshBookings(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Public Sub RefreshData(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Public Sub RefreshList(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Public Sub New(ByVal firstTable As DataTable, ByVal secondTable As DataTable, ByVal caption As String, ByVal formWidth As Integer, ByVal formHeight As Integer, ByVal filterText As String, ByVal left As Integer, ByVal top As Integer, ByVal layoutKey As String, ByVal ParamArray options() As Boolean)
        Name = NameOf(GridDataForm5)
        Text = If(String.IsNullOrEmpty(caption), NameOf(GridDataForm5), caption)
    End Sub
End Class
