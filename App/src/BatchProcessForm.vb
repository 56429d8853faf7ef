' Declares the designer-managed half of a DevExpress batch-processing form, holding its tab,
' group, button, check, label, text and lookup controls plus private state for paths, names, ids,
' an index and a connection string. The constructor must run InitializeComponent before anything
' else so the controls exist, and only then records the path text it was given. Dispose releases
' the designer's component container before handing off to the base form.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchProcessForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a control to one attaches any Handles-clause
    ''' handlers and reassigning detaches them from the old control.
    ''' </summary>
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StopButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TertiaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SettingsChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SettingsChoiceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CategoryChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionCheck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PathText As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Set only by the constructor in this file, after the controls have been built.
    ''' </summary>
    Dim _filePathsText As String

    Dim _fileNames As String()

    Private _exportPath As String

    Private _filterText As String

    ''' <summary>
    ''' Starts as an empty list rather than Nothing, so ids can be added without a null check.
    ''' </summary>
    Private _selectedIds As New List(Of Integer)

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so it can be appended to or compared straight
    ''' away.
    ''' </summary>
    Private _pendingText As String = String.Empty

    Private _currentIndex As Integer

    Private _connectionString As String

    Public Sub New(filePathsText As String)
        InitializeComponent()
        _filePathsText = filePathsText
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Only the managed path, where disposing is True, frees the container, and a Nothing
        ' container is skipped.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' Always called last so the base form can release itself and its child controls.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' Being WithEvents like the fields above, this lookup gets its Handles-clause handlers wired
    ''' when InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents AreaChoice As DevExpress.XtraEditors.LookUpEdit
End Class
