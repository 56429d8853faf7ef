' Fills its search and filter boxes from optional constructor strings, keeps those strings in
' fields, makes search controls visible, and holds an empty DataSet.
<CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class MainForm16
    Inherits DevExpress.XtraEditors.XtraForm
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Omitted arguments default to empty strings, which leave both text boxes empty.
    ''' </summary>
    Public Sub New(Optional title As String = "", Optional caption As String = "")
        _dataSet = New DataSet
        InitializeComponent()
        _titleText = title
        SearchTextBox.Text = _titleText
        SearchTextBox.Visible = True
        SearchLabel.Visible = True

        _captionText = caption
        FilterTextBox.Text = _captionText
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Owned components are released only on explicit disposal, not from the finalizer path.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private _dataSet As DataSet
    Private _titleText As String
    Private _captionText As String
End Class
