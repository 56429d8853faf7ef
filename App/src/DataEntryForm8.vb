Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataEntryForm8
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (the finalizer path), other managed objects may already be
        ' finalized, so the container is disposed only on an explicit Dispose. The Nothing check
        ' covers the case where no component container was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths, so the base form always releases its window handle and its
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


#Region "set"
    ''' <summary>
    ''' This is set only in the constructor, always to the decimal text of an Integer, so it is
    ''' never Nothing or empty once the form exists.
    ''' </summary>
    Private _orderNumber As String
    Private _orderQuery As String
    Private _gridTextEdit As RepositoryItemTextEdit
#End Region

#Region "Sub"

    ''' <summary>
    ''' Zero means no order was given, but it is still stored as the text "0", so code that reads
    ''' _orderNumber cannot tell an omitted argument from an explicit zero. Negative ids are kept as
    ''' written; for example, -5 becomes "-5".
    ''' </summary>
    Public Sub New(Optional ByVal orderId As Integer = 0)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _orderNumber = CStr(orderId)
    End Sub

#End Region

End Class
