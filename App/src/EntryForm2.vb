' Partial, designer-marked DevExpress form class that declares per-form state (selected codes,
' load and dirty flags, account and entry ids, saved ids, sort and column settings, grid editor
' repositories), builds its controls through InitializeComponent, and releases its component
' container on disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class EntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


    Private _selectedCustomerCode As String
    Private _selectedStatusCode As String
    Private _selectedCodes As New List(Of String)
    Private _isLoaded As Boolean
    Private _isDirty As Boolean
    Private _lastQuery As String
    Private _newEntryId As Integer
    Private _accountId As Integer
    Private _savedIds As New List(Of Integer)
    Private _savedIdsText As String = String.Empty
    Private _sortText As String
    Private _columnNames As String()
    ''' <summary>
    ''' Created together with the form, unlike the text repository, which stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Private _lookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _textRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped when disposing is False or no container exists; the base Dispose below runs in
        ' every case.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
