<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents. Assigning a new instance detaches Handles-clause
    ''' handlers from the old object and attaches them to the new one, while setting a field to
    ''' Nothing drops those handlers. Friend scope lets other code in the assembly reach the
    ''' controls directly.
    ''' </summary>
    Friend WithEvents _buttonFind As DevExpress.XtraEditors.SimpleButton

    Private _currentValue As String

    ''' <summary>
    ''' InitializeComponent must run before anything reads a control field. Until it does, every
    ''' field declared here is Nothing and any access raises a NullReferenceException. Code added to
    ''' the constructor belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer. Other managed objects may
        ' already be finalized by then, so the container is released only on an explicit Dispose.
        ' _components stays Nothing when the form holds no container-owned components, which is
        ' why it is checked.
        If disposing AndAlso _components IsNot Nothing Then
            ' Disposing the container releases every component added to it. None of them may be
            ' used after this line.
            _components.Dispose()
        End If
        ' The base call runs in every case, even when _components is Nothing, so the form's own
        ' window handle and child controls are still released. It stays last so that owned
        ' components go before the form that holds them.
        MyBase.Dispose(disposing)
    End Sub
End Class
