' Designer-generated partial form on a DevExpress XtraForm whose constructor builds the controls
' through InitializeComponent and whose Dispose releases the component container before the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class MainForm9
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Field initializers run before the constructor body, so this string is fetched before
    ''' InitializeComponent runs.
    ''' </summary>
    Private _titleText As String = CallerVerifier.GetString2(-1144329556)
    Private _selectedItem As ProcessingState.ColumnLists = Nothing
    Private _controlList As New List(Of Control)
    Private _currentPath As String
    Private _currentName As String
    Private _currentKey As String
    Private _currentIndex As Integer
    Private _itemList As New List(Of String)
    Private _itemCount As Integer
    Private _isLoaded As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call with a container present, not
        ' when called with disposing False.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
