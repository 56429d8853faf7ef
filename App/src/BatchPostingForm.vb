' A DevExpress form that keeps the caller's item text and DataSet, caching two of the DataSet's
' tables by name when it is built. Dispose releases the component container before the form
' itself.
#Region "Class BatchPostingForm"
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchPostingForm
    Inherits DevExpress.XtraEditors.XtraForm

    Sub New(ByVal itemsText As String, ByVal data As System.Data.DataSet)
        MyBase.New()
        InitializeComponent()
        _selectedItemsText = itemsText
        _dataSet = data
        ' Both table names come from CallerVerifier.GetString2 with integer keys. If the DataSet
        ' has no table of that name, the indexer returns Nothing and the field stays Nothing. A
        ' Nothing DataSet throws here.
        _firstTable = data.Tables(CallerVerifier.GetString2(-1143739519))
        _secondTable = data.Tables(CallerVerifier.GetString2(-1143739390))
    End Sub

#Region "Atasan Init"
    Private _selectedItemsText As String
    Private _selectedFiles() As String
    Private _queryText As String
    Private _statusText As String
    Private _recordText As String
    Private _postedIdsText As String
    Private _selectedIds As List(Of Integer) = New List(Of Integer)
#End Region

#Region "Methods - Biasa"
    Dim _currentCode As String = String.Empty
    Dim _currentId As Integer
    Dim _currentName As String
    Dim _dataSet As System.Data.DataSet
    Dim _firstTable As System.Data.DataTable = Nothing
    Dim _secondTable As System.Data.DataTable = Nothing
    Dim _currentRow As System.Data.DataRow
#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container field has no initializer, so it may be Nothing. It is disposed only on an
        ' explicit Dispose, not during finalization.
        If disposing AndAlso (Not _components Is Nothing) Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Deklarasi Kontrol"
#End Region 'Deklarasi Kontrol

    Private _components As System.ComponentModel.IContainer

End Class
#End Region
