Partial NotInheritable Class MainForm6
	Inherits DevExpress.XtraEditors.XtraForm

	Public Sub New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso Components IsNot Nothing Then
      Components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

	'Required by the Windows Form Designer
	Private Components As System.ComponentModel.IContainer

End Class
