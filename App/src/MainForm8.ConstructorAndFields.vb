' Stores what the caller passes in so the form can use it later. The constructor builds the
' designer controls first, then saves the optional grid, view, record number, selected-record
' flag, tab index, field name and id. Dispose releases designer components before the base form.
Partial Public NotInheritable Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Dim _SeciliKayitGeldiMi As Boolean
    Dim Tablo1 As DevExpress.XtraGrid.GridControl
    Dim Tablo1View As DevExpress.XtraGrid.Views.Grid.GridView
    Dim SeciliFisNo As String

    ''' <summary>
    ''' The form name is resolved when the field initializes, which happens before the constructor
    ''' body runs.
    ''' </summary>
    Dim prFormName As String = CallerVerifier.GetString2(-1144341627)
    Dim prTable As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    Dim RecordList As List(Of Control) = New List(Of Control)
    Dim SelectedPageIndex As Integer
    Dim eId As Integer
    Dim OptionList As List(Of String) = New List(Of String)
    Dim SeciliAlan As String

    ''' <summary>
    ''' Only isSecili and tabpag are required. The defaults are "Id", 0, Nothing for grid and view,
    ''' and an empty FisNo, and none are validated here.
    ''' </summary>
    Sub New(isSecili As Boolean, tabpag As Integer, Optional SecAlan As String = "Id", Optional SId As Integer = 0,
            Optional grid As DevExpress.XtraGrid.GridControl = Nothing,
            Optional view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing,
            Optional FisNo As String = "")

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        Tablo1 = grid
        Tablo1View = view
        SeciliFisNo = FisNo

        _SeciliKayitGeldiMi = isSecili
        SelectedPageIndex = tabpag
        SeciliAlan = SecAlan
        eId = SId
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, so components are released only on explicit
        ' disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
