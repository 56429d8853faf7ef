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


    ''' <summary>
    ''' The constructor stores this value exactly as the caller passes it, including Nothing,
    ''' without any check.
    ''' </summary>
    Private _sessionTag As String
    ''' <summary>
    ''' Nothing is assigned to these fields here, so each one starts as Nothing and must be checked
    ''' before it is used.
    ''' </summary>
    Private _pendingItems As String()
    Private _filterText As String
    Private _commandText As String

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents field stays Nothing until it
    ''' does. Any line placed before it that touches a control would throw a NullReferenceException.
    ''' </summary>
    Sub New(ByVal sessionTag As String)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _sessionTag = sessionTag

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call and False when the finalizer runs. On
        ' the finalizer path, managed objects may already be collected, so the container is
        ' disposed only on the explicit path. The null check covers the case where no container
        ' was ever created.
        If Disposing AndAlso _components IsNot Nothing Then
            ' This disposes the components registered in the container, not the controls on the
            ' form. The base class cleans up the controls.
            _components.Dispose()
        End If
        ' This runs on both paths and after the container is released. It disposes the child
        ' controls and frees the window handle, so skipping it would leave those resources open.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.extraThirdButton = New SimpleButton()
        Me.extraFourthButton = New SimpleButton()
        Me.extraSecondLabel = New LabelControl()
        Me.extraSecondLookUp = New LookUpEdit()
        Me.extraFifthButton = New SimpleButton()
        Me.sizeGroup = New GroupControl()
        Me.sizeCheckEdit = New CheckEdit()
        Me.sizeLabel = New LabelControl()
        Me.sizeTextEdit = New TextEdit()
        Me.sizeButton = New SimpleButton()
        Me.sizeSecondButton = New SimpleButton()
        Me.sizeSecondLabel = New LabelControl()
        Me.sizeLookUp = New LookUpEdit()
        Me.modeGroup = New GroupControl()
        Me.modeTextEdit = New TextEdit()
        Me.modeSecondLabel = New LabelControl()
        Me.modeButton = New SimpleButton()
        Me.outputGroup = New GroupControl()
        Me.outputButton = New SimpleButton()
        Me.outputLabel = New LabelControl()
        Me.outputLookUp = New LookUpEdit()
        Me.reportGroup = New GroupControl()
        Me.reportButton = New SimpleButton()
        Me.reportLookUp = New LookUpEdit()
        Me.reportLabel = New LabelControl()
        Me.reportSecondButton = New SimpleButton()
        Me.historyGroup = New GroupControl()
        Me.historyCheckEdit = New CheckEdit()
        Me.historyLabel = New LabelControl()
        Me.historyTextEdit = New TextEdit()
        Me.historyButton = New SimpleButton()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ImportProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ResultGrid = New DevExpress.XtraGrid.GridControl()
        Me.RecordsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridContextMenu = New ContextMenuStrip()
        Me.GridCopyItem = New ToolStripMenuItem()
        Me.GridExportItem = New ToolStripMenuItem()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceRefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValidateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TargetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ModeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ArgumentLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EncodingLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DelimiterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.HasHeaderCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DetailsTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BackButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthSecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ScheduleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ScheduleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ScheduleLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.StopButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ClearLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetOptionCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.LimitsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LimitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LimitTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThresholdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ResumeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraSecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThresholdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThresholdLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.DiscardButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage, Me.ThirdTabPage, Me.DetailsTabPage})
        Me.ResultGrid.MainView = Me.RecordsGridView
        Me.RecordsGridView.GridControl = Me.ResultGrid
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GridCopyItem, Me.GridExportItem})
        Me.extraThirdButton.Name = "extraThirdButton"
        Me.extraFourthButton.Name = "extraFourthButton"
        Me.extraSecondLabel.Name = "extraSecondLabel"
        Me.extraSecondLookUp.Name = "extraSecondLookUp"
        Me.extraFifthButton.Name = "extraFifthButton"
        Me.sizeGroup.Name = "sizeGroup"
        Me.sizeCheckEdit.Name = "sizeCheckEdit"
        Me.sizeLabel.Name = "sizeLabel"
        Me.sizeTextEdit.Name = "sizeTextEdit"
        Me.sizeButton.Name = "sizeButton"
        Me.sizeSecondButton.Name = "sizeSecondButton"
        Me.sizeSecondLabel.Name = "sizeSecondLabel"
        Me.sizeLookUp.Name = "sizeLookUp"
        Me.modeGroup.Name = "modeGroup"
        Me.modeTextEdit.Name = "modeTextEdit"
        Me.modeSecondLabel.Name = "modeSecondLabel"
        Me.modeButton.Name = "modeButton"
        Me.outputGroup.Name = "outputGroup"
        Me.outputButton.Name = "outputButton"
        Me.outputLabel.Name = "outputLabel"
        Me.outputLookUp.Name = "outputLookUp"
        Me.reportGroup.Name = "reportGroup"
        Me.reportButton.Name = "reportButton"
        Me.reportLookUp.Name = "reportLookUp"
        Me.reportLabel.Name = "reportLabel"
        Me.reportSecondButton.Name = "reportSecondButton"
        Me.historyGroup.Name = "historyGroup"
        Me.historyCheckEdit.Name = "historyCheckEdit"
        Me.historyLabel.Name = "historyLabel"
        Me.historyTextEdit.Name = "historyTextEdit"
        Me.historyButton.Name = "historyButton"
        Me.NotesMemo.Name = "NotesMemo"
        Me.ImportProgress.Name = "ImportProgress"
        Me.FilterGroup.Name = "FilterGroup"
        Me.ApplyButton.Name = "ApplyButton"
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.BrowseButton.Name = "BrowseButton"
        Me.SourceLookup.Name = "SourceLookup"
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceRefreshButton.Name = "SourceRefreshButton"
        Me.TargetButton.Name = "TargetButton"
        Me.ValidateButton.Name = "ValidateButton"
        Me.TargetLookup.Name = "TargetLookup"
        Me.TargetLabel.Name = "TargetLabel"
        Me.ExportButton.Name = "ExportButton"
        Me.ModeLookup.Name = "ModeLookup"
        Me.ModeLabel.Name = "ModeLabel"
        Me.CancelButton.Name = "CancelButton"
        Me.ArgumentLookup.Name = "PeriodLookUp"
        Me.PeriodLabel.Name = "PeriodLabel"
        Me.EncodingLookup.Name = "EncodingLookup"
        Me.RegionLabel.Name = "RegionLabel"
        Me.CloseButton.Name = "CloseButton"
        Me.AdvancedGroup.Name = "AdvancedGroup"
        Me.HelpButton.Name = "HelpButton"
        Me.OptionsLookUp.Name = "OptionsLookUp"
        Me.DelimiterLabel.Name = "DelimiterLabel"
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.PreviewButton.Name = "PreviewButton"
        Me.PathTextBox.Name = "PathTextBox"
        Me.HasHeaderCheck.Name = "HasHeaderCheck"
        Me.PathLabel.Name = "PathLabel"
        Me.NameTextBox.Name = "NameTextBox"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.BackButton.Name = "BackButton"
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLookup.Name = "StatusLookup"
        Me.FourthSecondButton.Name = "FourthSecondButton"
        Me.ScheduleGroup.Name = "ScheduleGroup"
        Me.StartButton.Name = "StartButton"
        Me.ScheduleLabel.Name = "ScheduleLabel"
        Me.ScheduleLookup.Name = "ScheduleLookup"
        Me.StopButton.Name = "StopButton"
        Me.LogGroup.Name = "LogGroup"
        Me.LogTextBox.Name = "LogTextBox"
        Me.ClearLogButton.Name = "ClearLogButton"
        Me.LogLabel.Name = "LogLabel"
        Me.GetOptionCheck2.Name = "LogCheck"
        Me.LimitsGroup.Name = "LimitsGroup"
        Me.EnabledCheck.Name = "EnabledCheck"
        Me.LimitLabel.Name = "LimitLabel"
        Me.LimitTextBox.Name = "LimitTextBox"
        Me.SaveButton.Name = "SaveButton"
        Me.ThresholdGroup.Name = "ThresholdGroup"
        Me.AutoSaveCheck.Name = "AutoSaveCheck"
        Me.ResumeButton.Name = "ResumeButton"
        Me.ExtraSecondButton.Name = "ExtraSecondButton"
        Me.ThresholdLabel.Name = "ThresholdLabel"
        Me.ThresholdLookup.Name = "ThresholdLookup"
        Me.DiscardButton.Name = "DiscardButton"
        Me.ResultGrid.Name = "ResultGrid"
        Me.MainTabs.Name = "MainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.extraThirdButton, Me.extraFourthButton, Me.extraSecondLabel, Me.extraSecondLookUp, Me.extraFifthButton, Me.sizeGroup, _
            Me.sizeCheckEdit, Me.sizeLabel, Me.sizeTextEdit, Me.sizeButton, Me.sizeSecondButton, Me.sizeSecondLabel, _
            Me.sizeLookUp, Me.modeGroup, Me.modeTextEdit, Me.modeSecondLabel, Me.modeButton, Me.outputGroup, _
            Me.outputButton, Me.outputLabel, Me.outputLookUp, Me.reportGroup, Me.reportButton, Me.reportLookUp, _
            Me.reportLabel, Me.reportSecondButton, Me.historyGroup, Me.historyCheckEdit, Me.historyLabel, Me.historyTextEdit, _
            Me.historyButton, Me.NotesMemo, Me.ImportProgress, Me.FilterGroup, Me.ApplyButton, Me.OptionsGroup, _
            Me.BrowseButton, Me.SourceLookup, Me.SourceLabel, Me.SourceRefreshButton, Me.TargetButton, Me.ValidateButton, _
            Me.TargetLookup, Me.TargetLabel, Me.ExportButton, Me.ModeLookup, Me.ModeLabel, Me.CancelButton, _
            Me.ArgumentLookup, Me.PeriodLabel, Me.EncodingLookup, Me.RegionLabel, Me.CloseButton, Me.AdvancedGroup, _
            Me.HelpButton, Me.OptionsLookUp, Me.DelimiterLabel, Me.HeaderGroup, Me.HeaderLabel, Me.PreviewButton, _
            Me.PathTextBox, Me.HasHeaderCheck, Me.PathLabel, Me.NameTextBox, Me.DetailsGroup, Me.BackButton, _
            Me.StatusLabel, Me.StatusLookup, Me.FourthSecondButton, Me.ScheduleGroup, Me.StartButton, Me.ScheduleLabel, _
            Me.ScheduleLookup, Me.StopButton, Me.LogGroup, Me.LogTextBox, Me.ClearLogButton, Me.LogLabel, _
            Me.GetOptionCheck2, Me.LimitsGroup, Me.EnabledCheck, Me.LimitLabel, Me.LimitTextBox, Me.SaveButton, _
            Me.ThresholdGroup, Me.AutoSaveCheck, Me.ResumeButton, Me.ExtraSecondButton, Me.ThresholdLabel, Me.ThresholdLookup, _
            Me.DiscardButton, Me.ResultGrid, Me.MainTabs})
        Me.Controls.Add(layout)
        Me.Name = "BatchExportForm"
        Me.ResumeLayout(False)
    End Sub
End Class
