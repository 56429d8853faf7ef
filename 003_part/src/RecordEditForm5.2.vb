Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private Text01 As String = String.Empty
    Private Text02 As String = String.Empty
    Private Flag01 As Boolean = False
    Private RepoMemoEdit1 As RepositoryItemMemoEdit = New RepositoryItemMemoEdit() With {.ScrollBars = ScrollBars.Vertical}
    Private Number02 As Integer = 0
    Private Number03 As Integer = 0
    Private Items01 As List(Of String) = New List(Of String)()
    Private _isNewRecord As Boolean = False
    Private Text05 As String = CallerVerifier.GetString2(-1142806277)
    Private Text06 As String = CallerVerifier.GetString2(-1144213770)
    Private Controls1 As List(Of Control) = New List(Of Control)()
    Private Items02 As List(Of String) = New List(Of String)()
    Private Items03 As List(Of String) = New List(Of String)()
    Private Items04 As List(Of String) = New List(Of String)()
    Private Flag05 As Boolean = False
    Private Text11 As String = CallerVerifier.GetString2(-1144447387)
    Private Text16 As String = CallerVerifier.GetString2(-1144101327)
    Private Items05 As List(Of String) = New List(Of String)()
    Private Items06 As List(Of String) = New List(Of String)()
    Private _pendingItems As List(Of String) = New List(Of String)()
    Private Items08 As List(Of String) = New List(Of String)()
    Private Items09 As List(Of String) = New List(Of String)()
    Private Items10 As List(Of String) = New List(Of String)()
    Private Items11 As List(Of String) = New List(Of String)()
    Private RepoLookUp1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoLookUp2 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoLookUp3 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoSearchLookUp1 As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit()
    Private RepoLookUp4 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' The Enter key validates the calculator value, and a close button is shown.
    ''' </summary>
    Private RepoCalcEdit1 As RepositoryItemCalcEdit = New RepositoryItemCalcEdit() With {.ShowCloseButton = True, .ValidateOnEnterKey = True}
    Private RepoLookUp5 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoLookUp6 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private Flag06 As Boolean = False
    ''' <summary>
    ''' Starts True to match the NoktaliPosMu default.
    ''' </summary>
    Private Flag07 As Boolean = True
    Public Ekremes As Boolean = False
    Private Flag08 As Boolean = False
    Private Amount02 As Decimal = 0D
    Private Flag17 As Boolean = False
    Public Number08 As Integer = 0
    Public Flag18 As Boolean = False
    Public Flag20 As Boolean = False
    Private _isLoading As Boolean = False
    Public Numbers1 As List(Of Integer) = New List(Of Integer)()
    Public Amounts1 As List(Of Decimal) = New List(Of Decimal)()
    Private Flag23 As Boolean = False
    Public Byte01 As Byte = 0
    Public DocumentName As String = String.Empty
    Public DocumentKind As Integer = 0
    Private Amount12 As Decimal = 0D
    Private Flag24 As Boolean = False
    Private Flag25 As Boolean = False
    Private Flag26 As Boolean = False
    Private Number14 As Integer = 0
    Private Number15 As Integer = 0
    Private Amount13 As Decimal = 0D
    Private Amount14 As Decimal = 0D
    Private Number16 As Integer = 0
    Private Number17 As Integer = 0
    Private Amount15 As Decimal = 0D
    Private _defaultAmount As Decimal = 0D
    Private Number18 As Integer = 0
    Private Number19 As Integer = 0
    Private Flag27 As Boolean = False
    Private Amount17 As Decimal = 0D
    Private Number22 As Integer = 0
    Private Flag28 As Boolean = False
    Private Flag29 As Boolean = True
    Private Flag30 As Boolean = False
    Private Flag31 As Boolean = False
    Private Text27 As String = String.Empty
    Private Numbers2 As List(Of Integer) = New List(Of Integer)()
    Private Numbers3 As List(Of Integer) = New List(Of Integer)()
    Public HasSelection As Boolean = False
    Private State01 As PaymentGateway2.AccountingSummary = New PaymentGateway2.AccountingSummary()

    ''' <summary>
    ''' Only stores the caller's options and builds captions; nothing is loaded here.
    ''' </summary>
    Public Sub New(ByVal KayitYap As Boolean, Optional ByVal Inc As Integer = 0, Optional IrsaliyeAcikMi As Boolean = False, Optional FaturaForm As XtraForm = Nothing, Optional MyGrid As GridControl = Nothing, Optional MyQuery As String = "", Optional MyToolStripText As ToolStripLabel = Nothing, Optional MyView As GridView = Nothing, Optional DepolarForQuery As List(Of String) = Nothing, Optional OzelDegerler As List(Of String) = Nothing, Optional ByVal Ekreme As String = "", Optional ByVal DuzeltmeAC As Boolean = False, Optional Kredikarti As Boolean = False, Optional NoktaliPosMu As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        _isNewRecord2 = KayitYap
        Flag30 = DuzeltmeAC
        Flag06 = Kredikarti
        Flag07 = NoktaliPosMu
        ' The Text05 default holds only while Flag07 is True; a False argument replaces it before
        ' any caption text is built.
        If Not Flag07 Then Text05 = CallerVerifier.GetString2(-1142806322)

        ' IIf is an ordinary function, so both branches are evaluated every time: ExportFolderName
        ' is read even when Flag07 is False. Flag07 must already hold the caller's value here.
        Text01 = String.Format(CallerVerifier.GetString2(-1142806317), IIf(Flag07, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)))
        Text02 = String.Format(CallerVerifier.GetString2(-1142806387), IIf(Flag07, CallerVerifier.GetString2(-1142806426), CallerVerifier.GetString2(-1142806404)))

        ' Runs after the Kredikarti argument is stored, so a non-Nothing slot 107 forces Flag06 to
        ' True whatever the caller passed. Moving it above that assignment would let the argument
        ' overwrite it.
        If ServiceRegistry.GetSlot107() IsNot Nothing Then Flag06 = True

        _selectedId = Inc
        Items12 = DepolarForQuery
        Items13 = OzelDegerler
        Text07 = Ekreme
        Flag04 = IrsaliyeAcikMi
        ParentForm = FaturaForm
        GridControl2 = MyGrid
        Text10 = MyQuery
        ToolStripLabel1 = MyToolStripText
        GridView06 = MyView
        ' This hook sits after InitializeComponent so the tooltip controller exists before the
        ' handler is attached.
        AddHandler BarManager.GetToolTipController().GetActiveObjectInfo, AddressOf ResolveToolTipInfo
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is Nothing when the designer created no components, so the check avoids a
        ' null call.
        If disposing AndAlso Components IsNot Nothing Then Components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
