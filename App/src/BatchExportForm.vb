' Builds a form with three tab pages, filling a notes memo above and a progress bar below. Each
' page holds groups of lookups, text edits or check boxes, and each group has buttons bound to
' handler methods. The constructor builds the layout first and then stores the session tag.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Snap
Imports System.Net.Mail
Imports MimeKit


Imports MimeKit.Text
Imports DevExpress.XtraPrinting.Native
Imports System.ComponentModel
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.Export.Xl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchExportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


    Private _sessionTag As String
    Private _pendingItems As String()
    Private _filterText As String
    Private _commandText As String

    ''' <summary>
    ''' The tag is stored after layout, so nothing built in InitializeComponent can read it.
    ''' </summary>
    Sub New(ByVal sessionTag As String)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _sessionTag = sessionTag

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not from the finalizer.
        If Disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Always runs, so the base form releases its own controls even when no component container
        ' exists.
        MyBase.Dispose(Disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in
    ' group boxes on its tab pages, and a button for each job (ControlLayout).
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ImportProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.EncodingLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TargetLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArgumentLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ScheduleLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondSourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.sizeLookUp = New LookUpEdit()
        Me.outputLookUp = New LookUpEdit()
        Me.TieneProgramma = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThresholdLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.extraSecondLookUp = New LookUpEdit()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.HasHeaderCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.LogTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.LogCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LimitTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.sizeTextEdit = New TextEdit()
        Me.sizeCheckEdit = New CheckEdit()
        Me.modeTextEdit = New TextEdit()
        Me.ChoiceList3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ChoiceList4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.historyTextEdit = New TextEdit()
        Me.historyCheckEdit = New CheckEdit()
        Me.reportLookUp = New LookUpEdit()
        PlaceControls(Me.FirstTabPage,
            ControlGroup(Nothing, Me.EncodingLookup, JobButton(AddressOf OpenLookupDetailForm), JobButton(AddressOf ReportFirstFlag)),
            ControlGroup(Nothing, Me.TargetLookup, JobButton(AddressOf ShowLookupReport), JobButton(AddressOf ProcessSelectedItem)),
            ControlGroup(Nothing, Me.ArgumentLookup, JobButton(AddressOf OpenArgumentEditForm)),
            ControlGroup(Nothing, Me.ScheduleLookup, JobButton(AddressOf OpenDocumentDetailForm), JobButton(AddressOf QueueSelectedPagesJob)),
            ControlGroup(Nothing, Me.StatusLookup, JobButton(AddressOf OpenListEditForm), JobButton(AddressOf QueueSelectedPagesJobWithSource)),
            ControlGroup(Nothing, Me.SourceLookup, Me.SecondSourceLookup, JobButton(AddressOf SubmitSelection)))
        PlaceControls(Me.SecondTabPage,
            ControlGroup(Nothing, Me.ModeLookup, JobButton(AddressOf ReportSecondFlag)),
            ControlGroup(Nothing, Me.sizeLookUp, JobButton(AddressOf ReportThirdFlag)),
            ControlGroup(Nothing, Me.outputLookUp, JobButton(AddressOf ReportFourthFlag)),
            ControlGroup(Nothing, Me.TieneProgramma, JobButton(AddressOf ReportOptionalFlag)),
            ControlGroup(Nothing, Me.ThresholdLookup, JobButton(AddressOf ReportFifthFlag)),
            ControlGroup(Nothing, Me.extraSecondLookUp, JobButton(AddressOf OpenLookupDialog), JobButton(AddressOf ReportSixthFlag)),
            ControlGroup(Nothing, Me.AutoSaveCheck, JobButton(AddressOf BuildCheckedOptionReport)))
        PlaceControls(Me.ThirdTabPage,
            ControlGroup(Nothing, Me.NameTextBox, Me.HasHeaderCheck, Me.PathTextBox, JobButton(AddressOf ApplyEditedValue)),
            ControlGroup(Nothing, Me.LogTextBox, Me.LogCheck, JobButton(AddressOf QueueTextBatchJob)),
            ControlGroup(Nothing, Me.LimitTextBox, JobButton(AddressOf QueueAlternateTextBatchJob)),
            ControlGroup(Nothing, Me.sizeTextEdit, Me.sizeCheckEdit, JobButton(AddressOf QueueCheckedTextBatchJob)),
            ControlGroup(Nothing, Me.modeTextEdit, JobButton(AddressOf ConfirmAndExport)),
            ControlGroup(Nothing, Me.ChoiceList3, JobButton(AddressOf QueueCommandText)),
            ControlGroup(Nothing, Me.ChoiceList4, JobButton(AddressOf UpdateRecordsFromTable), JobButton(AddressOf ExportAllSelected)),
            ControlGroup(Nothing, Me.historyTextEdit, Me.historyCheckEdit, JobButton(AddressOf SendSearchResults)),
            ControlGroup(Nothing, Me.reportLookUp))
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage, Me.ThirdTabPage})
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.NotesMemo.Height = 60
        Me.ImportProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MainTabs, Me.NotesMemo, Me.ImportProgress})
        Me.ClientSize = New System.Drawing.Size(900, 640)
    End Sub
End Class
