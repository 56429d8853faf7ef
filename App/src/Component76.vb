''' <summary>
''' The scheduler window that ServiceRegistry holds; the entry forms it opens read its
''' settings and selection. Its code is not in the source: this is the plainest form its callers
''' need, so its refresh methods do nothing and its settings keep their defaults.
''' </summary>
Public NotInheritable Class Component76
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Scheduler As DevExpress.XtraScheduler.SchedulerControl

    Public CanViewPrices As Boolean
    Public ShowPrices As Boolean
    Public ShowCategory As Boolean
    Public ShowContact As Boolean
    Public ShowCustomer As Boolean
    Public ShowProduct As Boolean
    Public ShowRegion As Boolean
    Public ShowStatus As Boolean
    Public ShowSupplier As Boolean
    Public ShowType As Boolean
    Public ShowPrimaryGrid As Boolean
    Public ShowSecondaryGrid As Boolean
    Public ShowThirdPanel As Boolean
    Public ShowFourthPanel As Boolean
    Public ShowFifthGrid As Boolean
    Public ShowSixthGrid As Boolean
    Public DefaultCurrencyId As Integer
    Public DefaultUnitId As Integer
    Public OwnerId As Integer
    Public StaffId As Integer
    Public SettingNumber As Integer
    Public PageIndex As Integer
    Public TabIndexValue As Integer
    Public NoteText As String = String.Empty
    Public PageTitle As String = String.Empty
    Public Title As String = String.Empty

    Public Sub New()
        Scheduler = New DevExpress.XtraScheduler.SchedulerControl() With {.Dock = DockStyle.Fill}
        Controls.Add(Scheduler)
        Name = NameOf(Component76)
        Text = NameOf(Component76)
    End Sub

    Public Sub RefreshData()
    End Sub

    Public Sub RefreshEntries()
    End Sub

    Public Sub RefreshList()
    End Sub

    Public Sub RicaricaSchedulerCommand()
    End Sub

    Public Sub rux()
    End Sub
End Class
