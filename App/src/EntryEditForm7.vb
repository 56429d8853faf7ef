' Designer-side half of a DevExpress form that frees its component container on disposal, builds
' its controls in the constructor, and holds private per-form ids, kinds and text, most starting
' at zero or empty.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class EntryEditForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from a finalizer, and is
        ' skipped when no components were created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer


    Private _recordId As Integer
    ''' <summary>
    ''' Each new form gets an empty list, never Nothing.
    ''' </summary>
    Private Selected As New List(Of Integer)
    Private SelectedText As String = String.Empty
    Private ChekLastId As Integer
    Private ChekLastIdKt As Integer
    Private ObjectType As Byte
    Private _productId As Integer = 0
    Private _productKind As Byte = 0
    Private _productText As String = String.Empty
    Private _customerKind As Byte = 0
    Private _customerText As String = String.Empty
    Private _customerId As Integer
    Private _supplierId As Integer
    Private ObjectTypeKt As Byte
    Private _regionId As Integer = 0
    Private _regionKind As Byte = 0
    Private _extraText As String = String.Empty
    ''' <summary>
    ''' Unlike the other text fields it has no initializer, so it stays Nothing until assigned.
    ''' </summary>
    Private _filterText As String

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
