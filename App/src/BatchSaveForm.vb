' Holds the state of a DevExpress form whose constructor builds the designer controls and then
' stores an optional launch argument. Dispose releases the component container before the base
' form's own cleanup runs.
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit.Model.History
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.DragDrop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class BatchSaveForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


#Region " Declarations "

    ''' <summary>
    ''' Set only by the constructor; it holds an empty string when the form is opened without an
    ''' argument.
    ''' </summary>
    Private _launchArgument As String
    Private _selectedFiles() As String
    Private _fileNames() As String
    Private _resultCount As Integer
    Private _currentFile As String
    Private _queryText As String
    Private _codeParts As New List(Of String)
    Private _isRunning As Boolean
    Private _isCancelled As Boolean
    Private _isLoaded As Boolean
    Private _outputFolder As String
    Private _fileExtension As String
    Private _savedCount As Integer

    Private _rowNumber As Integer

    ''' <summary>
    ''' These lists are created with the form, so they exist before any method runs.
    ''' </summary>
    Private _draggedRows As New List(Of Integer)
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Private _dragSourceGrid As String = String.Empty
    Private _resultRows As New List(Of String)
    ''' <summary>
    ''' The working values of one save or posting run (SaveBatch, PostRows): the ids saved so far and
    ''' the settings read for the customer before the rows are written.
    ''' </summary>
    Private _newId As Integer
    Private _savedIds As New List(Of Integer)
    Private _savedIdText As String
    Private _customerId As Integer
    Private _customerPrefix As String
    Private _useSequence As Boolean
    Private _useExport As Boolean
    Private _unitValue As String
    Private _lineSql As String

#End Region

    ''' <summary>
    ''' InitializeComponent runs before the argument is stored, so the controls already exist at
    ''' that point.
    ''' </summary>
    Public Sub New(Optional ByVal argument As String = "")
        InitializeComponent()

        Me._launchArgument = argument
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call and only when one exists,
        ' while MyBase.Dispose runs in every case.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
