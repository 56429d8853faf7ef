' Builds the form's designer controls when constructed and, when disposed, releases the designer
' component container before handing off to the base form's own cleanup.
Partial Public NotInheritable Class EditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Field initializers run before the constructor body, so this value is set before
    ''' InitializeComponent.
    ''' </summary>
    Dim TableName As String = CallerVerifier.GetString2(-1144329556)
    Dim FormControls As New System.Collections.Generic.List(Of Control)
    Dim LoadedValues As New System.Collections.Generic.List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' This is skipped when the designer created no components.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
