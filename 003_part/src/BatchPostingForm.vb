#Region "Class BatchPostingForm"
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchPostingForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes the selected items as text and the source data set. It keeps references to the data
    ''' set and two of its tables, not copies.
    ''' </summary>
    Sub New(ByVal itemsText As String, ByVal data As System.Data.DataSet)
        ' Visual Basic runs the field initializers right after MyBase.New, so _selectedIds already
        ' exists when InitializeComponent runs.
        MyBase.New()
        InitializeComponent()
        _selectedItemsText = itemsText
        _dataSet = data
        ' The table names come from CallerVerifier.GetString2. DataTableCollection returns Nothing
        ' for an unknown name, so either table field can stay Nothing. A Nothing data set throws
        ' here, after _dataSet is set.
        _firstTable = data.Tables(CallerVerifier.GetString2(-1143739519))
        _secondTable = data.Tables(CallerVerifier.GetString2(-1143739390))
    End Sub

#Region "Atasan Init"
    Private _selectedItemsText As String
    Private _selectedFiles() As String
    Private _queryText As String
    Private _statusText As String
    ''' <summary>
    ''' This starts as an empty list, never Nothing, so code can add to it without a null check.
    ''' </summary>
    Private _selectedIds As List(Of Integer) = New List(Of Integer)
#End Region

#Region "Methods - Biasa"
    ''' <summary>
    ''' This starts empty, while _currentName starts as Nothing.
    ''' </summary>
    Dim _currentCode As String = String.Empty
    Dim _currentId As Integer
    Dim _currentName As String
    Dim _dataSet As System.Data.DataSet
    Dim _firstTable As System.Data.DataTable = Nothing
    Dim _secondTable As System.Data.DataTable = Nothing
    Dim _currentRow As System.Data.DataRow
#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components stays Nothing when the designer adds no components. Managed parts are
        ' released only when disposing is True.
        If disposing AndAlso (Not _components Is Nothing) Then
            _components.Dispose()
        End If
        ' The base form is always disposed, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

#Region "Deklarasi Kontrol"
    ''' <summary>
    ''' WithEvents attaches any Handles clauses again each time one of these fields is assigned.
    ''' </summary>
    Friend WithEvents MainTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MainTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportProgress2 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThemeChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StartDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnableCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BrowseButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionsLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathText2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterText2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SixthLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondText2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShowLog2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EndDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModeChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LevelChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LevelLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AutoStartCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MinimizeCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ServerText2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServerLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LanguageChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LanguageLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProfileChoice2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProfileLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraChoice2 As DevExpress.XtraEditors.LookUpEdit
#End Region 'Deklarasi Kontrol

    Private _components As System.ComponentModel.IContainer

End Class
#End Region
