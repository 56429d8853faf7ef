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

    Friend WithEvents _headerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _headerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _nameLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _codeLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _codeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _pathLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _pathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _generalGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _countCaption As Label
    Friend WithEvents _countSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _behaviorGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _autoSaveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _confirmCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _loggingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _displayGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _autoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _colorCaption As Label
    Friend WithEvents _languageLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _languageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _timeoutInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _emailLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _emailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _hostLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _phoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _noteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _noteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _footerLabel As DevExpress.XtraEditors.LabelControl
End Class
