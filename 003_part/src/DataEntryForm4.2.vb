Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Private souCusId_s As List(Of Integer) = New List(Of Integer)
    Private _intListTwo As List(Of Integer) = New List(Of Integer)
    Private _intListThree As List(Of Integer) = New List(Of Integer)
    Private typeSup_s As List(Of Integer) = New List(Of Integer)

    Private DocumentName As String = String.Empty
    Private gridView_Cont_Count As Integer = 0
    ''' <summary>
    ''' A Byte id holds only 0 to 255.
    ''' </summary>
    Private gridView_Cont_Id As Byte = 0
    Private gridView_Cont_Name As String = String.Empty

    Private gridView_Cost_Id As Byte = 0
    Private gridView_Cost_Name As String = String.Empty

    Private gridView_Cat_Count As Integer = 0
    Private tpeSupIdFromFormSys As Byte = 0
    Private gridView_Cat_Name As String = String.Empty

    Private orderTypeInput As Integer
    Private cusIdInput As String
    Private cusNameInput As String
    Private flagLoadForm As Boolean = True

    Public Sub New(Optional orderType As Integer = 1, Optional cusId As String = "", Optional cusName As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        orderTypeInput = orderType
        ' Like orderTypeInput above, these are set only after InitializeComponent, so code run
        ' during it sees 0 and Nothing.
        cusIdInput = cusId
        cusNameInput = cusName
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, never from the finalizer,
        ' and the base form is disposed either way.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Me.ShowListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextBox52 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel22 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox30 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel20 = New DevExpress.XtraEditors.LabelControl()
        Me.GetMemo51 = New DevExpress.XtraEditors.MemoEdit()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Grid9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LinkedRecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetSpin59 = New DevExpress.XtraEditors.SpinEdit()
        Me.GetButton37 = New DevExpress.XtraEditors.SimpleButton()
        Me.DispositionTypeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetItemInfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox24 = New DevExpress.XtraEditors.TextEdit()
        Me.Label25 = New DevExpress.XtraEditors.LabelControl()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox41 = New DevExpress.XtraEditors.TextEdit()
        Me.Label28 = New DevExpress.XtraEditors.LabelControl()
        Me.Label29 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox3 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUp54 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label32 = New DevExpress.XtraEditors.LabelControl()
        Me.Button33 = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUp34 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Grid35 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label36 = New DevExpress.XtraEditors.LabelControl()
        Me.Button37 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button38 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button39 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label40 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox44 = New DevExpress.XtraEditors.TextEdit()
        Me.GetDocumentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label43 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox46 = New DevExpress.XtraEditors.TextEdit()
        Me.Label45 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox5 = New DevExpress.XtraEditors.TextEdit()
        Me.Label47 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUp48 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Grid49 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label50 = New DevExpress.XtraEditors.LabelControl()
        Me.GetMemo7 = New DevExpress.XtraEditors.MemoEdit()
        Me.GetMovementTypeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label53 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUp54 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Grid55 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label56 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp34 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label58 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSpin13 = New DevExpress.XtraEditors.SpinEdit()
        Me.SecondarySpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartTime = New DevExpress.XtraEditors.TimeEdit()
        Me.StartTimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameText = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeText = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterText = New DevExpress.XtraEditors.TextEdit()
        Me.ItemSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemGrid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ItemLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp8 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RemarksText = New DevExpress.XtraEditors.TextEdit()
        Me.RemarksLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceText = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraText = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteText = New DevExpress.XtraEditors.TextEdit()
        Me.TotalText = New DevExpress.XtraEditors.TextEdit()
        Me.TaxText = New DevExpress.XtraEditors.TextEdit()
        Me.TaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CurrencyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CommentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusPanel = New DevExpress.XtraEditors.PanelControl()
        Me.FooterTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.HeaderPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BodyPanel = New DevExpress.XtraEditors.PanelControl()
        Me.SidePanel = New DevExpress.XtraEditors.PanelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathText = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileNameText = New DevExpress.XtraEditors.TextEdit()
        Me.FormatLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.tabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.errorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.tabPage01 = New DevExpress.XtraTab.XtraTabPage()
        Me.label01 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp48 = New DevExpress.XtraEditors.LookUpEdit()
        Me.label02 = New DevExpress.XtraEditors.LabelControl()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.simpleButton01 = New DevExpress.XtraEditors.SimpleButton()
        Me.searchLookUpEdit01 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView01 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.simpleButton02 = New DevExpress.XtraEditors.SimpleButton()
        Me.label03 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton03 = New DevExpress.XtraEditors.SimpleButton()
        Me.searchLookUpEdit02 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView02 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.simpleButton04 = New DevExpress.XtraEditors.SimpleButton()
        Me.label04 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton05 = New DevExpress.XtraEditors.SimpleButton()
        Me.label05 = New DevExpress.XtraEditors.LabelControl()
        Me.label06 = New DevExpress.XtraEditors.LabelControl()
        Me.label07 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton06 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton07 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton08 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton09 = New DevExpress.XtraEditors.SimpleButton()
        Me.FoDate_0 = New DevExpress.XtraEditors.DateEdit()
        Me.label08 = New DevExpress.XtraEditors.LabelControl()
        Me.EditTime_StartFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.label09 = New DevExpress.XtraEditors.LabelControl()
        Me.SecondAccountCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl01 = New DevExpress.XtraEditors.GroupControl()
        Me.label10 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit02 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetSpecialCode1Edit = New DevExpress.XtraEditors.TextEdit()
        Me.label11 = New DevExpress.XtraEditors.LabelControl()
        Me.label12 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit02 = New DevExpress.XtraEditors.TextEdit()
        Me.pictureEdit01 = New DevExpress.XtraEditors.PictureEdit()
        Me.label13 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit03 = New DevExpress.XtraEditors.CheckEdit()
        Me.pictureEdit02 = New DevExpress.XtraEditors.PictureEdit()
        Me.simpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.groupControl02 = New DevExpress.XtraEditors.GroupControl()
        Me.label14 = New DevExpress.XtraEditors.LabelControl()
        Me.LinkedSearch = New DevExpress.XtraEditors.LookUpEdit()
        Me.label15 = New DevExpress.XtraEditors.LabelControl()
        Me.label16 = New DevExpress.XtraEditors.LabelControl()
        Me.label17 = New DevExpress.XtraEditors.LabelControl()
        Me.label18 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit03 = New DevExpress.XtraEditors.TextEdit()
        Me.label19 = New DevExpress.XtraEditors.LabelControl()
        Me.label20 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit04 = New DevExpress.XtraEditors.TextEdit()
        Me.label21 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.searchLookUpEdit03 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView03 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.label22 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me._label27 = New DevExpress.XtraEditors.LabelControl()
        Me._label30 = New DevExpress.XtraEditors.LabelControl()
        Me._label31 = New DevExpress.XtraEditors.LabelControl()
        Me._label33 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.tabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPage01})
        Me.ShowListButton.Name = "ShowListButton"
        Me.GetButton14.Name = "Button2"
        Me.GetTextBox52.Name = "TextBox3"
        Me.GetLabel22.Name = "Label4"
        Me.GetTextBox30.Name = "TextBox5"
        Me.GetLabel20.Name = "Label6"
        Me.GetMemo51.Name = "Memo7"
        Me.ItemSearchLookUp.Name = "LookUp8"
        Me.LinkedRecordLookUp.Name = "Combo11"
        Me.GetSpin59.Name = "Spin13"
        Me.GetButton37.Name = "Button14"
        Me.DispositionTypeGroup.Name = "Group15"
        Me.GetItemInfoLabel.Name = "Label23"
        Me.GetTextBox24.Name = "TextBox24"
        Me.Label25.Name = "Label25"
        Me.Label26.Name = "Label26"
        Me.GetTextBox41.Name = "TextBox27"
        Me.Label28.Name = "Label28"
        Me.Label29.Name = "Label29"
        Me.GetTextBox3.Name = "TextBox30"
        Me.GetLookUp54.Name = "Combo31"
        Me.Label32.Name = "Label32"
        Me.Button33.Name = "Button33"
        Me.LookUp34.Name = "LookUp34"
        Me.Label36.Name = "Label36"
        Me.Button37.Name = "Button37"
        Me.Button38.Name = "Button38"
        Me.Button39.Name = "Button39"
        Me.Label40.Name = "Label40"
        Me.GetTextBox44.Name = "TextBox41"
        Me.GetDocumentEdit.Name = "TextBox42"
        Me.Label43.Name = "Label43"
        Me.GetTextBox46.Name = "TextBox44"
        Me.Label45.Name = "Label45"
        Me.GetTextBox5.Name = "TextBox46"
        Me.Label47.Name = "Label47"
        Me.LookUp48.Name = "LookUp48"
        Me.Label50.Name = "Label50"
        Me.GetMemo7.Name = "Memo51"
        Me.GetMovementTypeEdit.Name = "TextBox52"
        Me.Label53.Name = "Label53"
        Me.LookUp54.Name = "LookUp54"
        Me.Label56.Name = "Label56"
        Me.GetLookUp34.Name = "Combo57"
        Me.Label58.Name = "Label58"
        Me.GetSpin13.Name = "PrimarySpinEdit"
        Me.SecondarySpinEdit.Name = "SecondarySpinEdit"
        Me.PrimaryLookUp.Name = "PrimaryLookUp"
        Me.SecondaryLookUp.Name = "SecondaryLookUp"
        Me.FirstLabel.Name = "FirstLabel"
        Me.SecondLabel.Name = "SecondLabel"
        Me.StartDate.Name = "StartDate"
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartTime.Name = "StartTime"
        Me.StartTimeLabel.Name = "StartTimeLabel"
        Me.EndLabel.Name = "EndLabel"
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.TimeLabel.Name = "TimeLabel"
        Me.NameText.Name = "NameText"
        Me.NameLabel.Name = "NameLabel"
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeText.Name = "CodeText"
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.OkButton.Name = "OkButton"
        Me.SearchText.Name = "SearchText"
        Me.SearchLabel.Name = "SearchLabel"
        Me.FilterText.Name = "FilterText"
        Me.ItemSearch.Name = "ItemSearch"
        Me.ItemLabel.Name = "ItemLabel"
        Me.QuantitySpin.Name = "QuantitySpin"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsLabel.Name = "DetailsLabel"
        Me.GetLookUp8.Name = "CategoryLookUp"
        Me.RemarksText.Name = "RemarksText"
        Me.RemarksLabel.Name = "RemarksLabel"
        Me.ReferenceText.Name = "ReferenceText"
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ExtraText.Name = "ExtraText"
        Me.ExtraLabel.Name = "ExtraLabel"
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteText.Name = "NoteText"
        Me.TotalText.Name = "TotalText"
        Me.TaxText.Name = "TaxText"
        Me.TaxLabel.Name = "TaxLabel"
        Me.UnitLookUp.Name = "UnitLookUp"
        Me.UnitLabel.Name = "UnitLabel"
        Me.CurrencyLookUp.Name = "CurrencyLookUp"
        Me.CommentMemo.Name = "CommentMemo"
        Me.CommentLabel.Name = "CommentLabel"
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterNoteLabel.Name = "FooterNoteLabel"
        Me.StatusPanel.Name = "FooterPanel"
        Me.FooterTitleLabel.Name = "FooterTitleLabel"
        Me.CancelActionButton.Name = "CancelActionButton"
        Me.StatusLookUp.Name = "StatusLookUp"
        Me.StatusLabel.Name = "StatusLabel"
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.BodyPanel.Name = "BodyPanel"
        Me.SidePanel.Name = "SidePanel"
        Me.SaveButton.Name = "SaveButton"
        Me.PrintButton.Name = "PrintButton"
        Me.ExportButton.Name = "ExportButton"
        Me.ExportLabel.Name = "ExportLabel"
        Me.PathText.Name = "PathText"
        Me.PathLabel.Name = "PathLabel"
        Me.FileNameText.Name = "FileNameText"
        Me.FormatLookUp.Name = "FormatLookUp"
        Me.FormatLabel.Name = "FormatLabel"
        Me.label01.Name = "label01"
        Me.GetLookUp48.Name = "lookUpEdit01"
        Me.label02.Name = "label02"
        Me.ModeLookUp.Name = "lookUpEdit02"
        Me.simpleButton01.Name = "simpleButton01"
        Me.searchLookUpEdit01.Name = "searchLookUpEdit01"
        Me.simpleButton02.Name = "simpleButton02"
        Me.label03.Name = "label03"
        Me.simpleButton03.Name = "simpleButton03"
        Me.searchLookUpEdit02.Name = "searchLookUpEdit02"
        Me.simpleButton04.Name = "simpleButton04"
        Me.label04.Name = "label04"
        Me.simpleButton05.Name = "simpleButton05"
        Me.label05.Name = "label05"
        Me.label06.Name = "label06"
        Me.label07.Name = "label07"
        Me.simpleButton06.Name = "simpleButton06"
        Me.simpleButton07.Name = "simpleButton07"
        Me.simpleButton08.Name = "simpleButton08"
        Me.simpleButton09.Name = "simpleButton09"
        Me.FoDate_0.Name = "dateEdit01"
        Me.label08.Name = "label08"
        Me.EditTime_StartFromDate.Name = "dateEdit02"
        Me.label09.Name = "label09"
        Me.SecondAccountCheck.Name = "checkEdit01"
        Me.groupControl01.Name = "groupControl01"
        Me.label10.Name = "label10"
        Me.checkEdit02.Name = "checkEdit02"
        Me.GetSpecialCode1Edit.Name = "textEdit01"
        Me.label11.Name = "label11"
        Me.label12.Name = "label12"
        Me.textEdit02.Name = "textEdit02"
        Me.pictureEdit01.Name = "pictureEdit01"
        Me.label13.Name = "label13"
        Me.checkEdit03.Name = "checkEdit03"
        Me.pictureEdit02.Name = "pictureEdit02"
        Me.simpleButton10.Name = "simpleButton10"
        Me.groupControl02.Name = "groupControl02"
        Me.label14.Name = "label14"
        Me.LinkedSearch.Name = "lookUpEdit03"
        Me.label15.Name = "label15"
        Me.label16.Name = "label16"
        Me.label17.Name = "label17"
        Me.label18.Name = "label18"
        Me.textEdit03.Name = "textEdit03"
        Me.label19.Name = "label19"
        Me.label20.Name = "label20"
        Me.textEdit04.Name = "textEdit04"
        Me.label21.Name = "label21"
        Me.simpleButton11.Name = "simpleButton11"
        Me.searchLookUpEdit03.Name = "searchLookUpEdit03"
        Me.label22.Name = "label22"
        Me.simpleButton12.Name = "simpleButton12"
        Me._label27.Name = "_label27"
        Me._label30.Name = "_label30"
        Me._label31.Name = "_label31"
        Me._label33.Name = "_label33"
        Me.tabControl.Name = "tabControl"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.ShowListButton, Me.GetButton14, Me.GetTextBox52, Me.GetLabel22, Me.GetTextBox30, Me.GetLabel20, _
            Me.GetMemo51, Me.ItemSearchLookUp, Me.LinkedRecordLookUp, Me.GetSpin59, Me.GetButton37, Me.DispositionTypeGroup, _
            Me.GetItemInfoLabel, Me.GetTextBox24, Me.Label25, Me.Label26, Me.GetTextBox41, Me.Label28, _
            Me.Label29, Me.GetTextBox3, Me.GetLookUp54, Me.Label32, Me.Button33, Me.LookUp34, _
            Me.Label36, Me.Button37, Me.Button38, Me.Button39, Me.Label40, Me.GetTextBox44, _
            Me.GetDocumentEdit, Me.Label43, Me.GetTextBox46, Me.Label45, Me.GetTextBox5, Me.Label47, _
            Me.LookUp48, Me.Label50, Me.GetMemo7, Me.GetMovementTypeEdit, Me.Label53, Me.LookUp54, _
            Me.Label56, Me.GetLookUp34, Me.Label58, Me.GetSpin13, Me.SecondarySpinEdit, Me.PrimaryLookUp, _
            Me.SecondaryLookUp, Me.FirstLabel, Me.SecondLabel, Me.StartDate, Me.StartDateLabel, Me.StartTime, _
            Me.StartTimeLabel, Me.EndLabel, Me.EndDateLabel, Me.TimeLabel, Me.NameText, Me.NameLabel, _
            Me.CodeLabel, Me.CodeText, Me.DescriptionLabel, Me.OkButton, Me.SearchText, Me.SearchLabel, _
            Me.FilterText, Me.ItemSearch, Me.ItemLabel, Me.QuantitySpin, Me.DetailsGroup, Me.DetailsLabel, _
            Me.GetLookUp8, Me.RemarksText, Me.RemarksLabel, Me.ReferenceText, Me.ReferenceLabel, Me.ExtraText, _
            Me.ExtraLabel, Me.NoteLabel, Me.NoteText, Me.TotalText, Me.TaxText, Me.TaxLabel, _
            Me.UnitLookUp, Me.UnitLabel, Me.CurrencyLookUp, Me.CommentMemo, Me.CommentLabel, Me.FooterLabel, _
            Me.FooterNoteLabel, Me.StatusPanel, Me.FooterTitleLabel, Me.CancelActionButton, Me.StatusLookUp, Me.StatusLabel, _
            Me.ButtonPanel, Me.HeaderPanel, Me.BodyPanel, Me.SidePanel, Me.SaveButton, Me.PrintButton, _
            Me.ExportButton, Me.ExportLabel, Me.PathText, Me.PathLabel, Me.FileNameText, Me.FormatLookUp, _
            Me.FormatLabel, Me.label01, Me.GetLookUp48, Me.label02, Me.ModeLookUp, Me.simpleButton01, _
            Me.searchLookUpEdit01, Me.simpleButton02, Me.label03, Me.simpleButton03, Me.searchLookUpEdit02, Me.simpleButton04, _
            Me.label04, Me.simpleButton05, Me.label05, Me.label06, Me.label07, Me.simpleButton06, _
            Me.simpleButton07, Me.simpleButton08, Me.simpleButton09, Me.FoDate_0, Me.label08, Me.EditTime_StartFromDate, _
            Me.label09, Me.SecondAccountCheck, Me.groupControl01, Me.label10, Me.checkEdit02, Me.GetSpecialCode1Edit, _
            Me.label11, Me.label12, Me.textEdit02, Me.pictureEdit01, Me.label13, Me.checkEdit03, _
            Me.pictureEdit02, Me.simpleButton10, Me.groupControl02, Me.label14, Me.LinkedSearch, Me.label15, _
            Me.label16, Me.label17, Me.label18, Me.textEdit03, Me.label19, Me.label20, _
            Me.textEdit04, Me.label21, Me.simpleButton11, Me.searchLookUpEdit03, Me.label22, Me.simpleButton12, _
            Me._label27, Me._label30, Me._label31, Me._label33, Me.tabControl})
        Me.Controls.Add(layout)
        Me.Name = "DataEntryForm4"
        Me.ResumeLayout(False)
    End Sub
End Class
