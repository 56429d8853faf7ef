<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class SettingsForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent must run before any code reads the fields below. Until then every one of
    ''' them is Nothing, and handlers declared with Handles clauses attach only when a field is
    ''' assigned.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' DebuggerNonUserCode lets the debugger step over this method when Just My Code is enabled.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' On the finalizer path, disposing is False and managed objects must not be touched, so
        ' the container is released only on an explicit Dispose. _components stays Nothing when
        ' the designer added no component that needs a container, which is why it is checked
        ' first.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If

        ' The base call runs on both paths and after the container, so the form's window handle
        ' and child controls are released even when _components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
