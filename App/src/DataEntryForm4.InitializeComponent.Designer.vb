Partial Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SecondarySpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PrimaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents StartTimeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantitySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RemarksText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RemarksLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CommentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CommentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents FooterTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HeaderPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BodyPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SidePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileNameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormatLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FormatLabel As DevExpress.XtraEditors.LabelControl

    ' Controls the code uses that no piece declares.
    Friend WithEvents LinkedRecordLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FoDate_0 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EditTime_StartFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CalTotalQty As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents LinkedSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridLookUpEdit_PartName As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ProjectIdText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentTypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents StatusPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DocumentEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateThreeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PairedCombo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ItemSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents PostalLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DispositionTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProjectLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ExistingRecordLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AmountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TargetAccountLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondCurrencyLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondCombo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AmountTwoText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountThreeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondAmountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TargetLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents QuantityText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ExtraGridLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ExtraLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DefaultLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DescriptionText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActionPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ItemInfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl_ToDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_FoToDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MovementTypeEdit As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SecondItemSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents DefaultTypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GrandTotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents KeepCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LinkedSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CalculatedFactorText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FirstItemName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondPriceText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportTypeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TextEdit_QtyPerDay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DeliveryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents InvoiceDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SpecialCode1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdRateSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FourthAmountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthRateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartDayLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDayLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TertiaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RememberCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RangePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LinkCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SourceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents FirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstStatusImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SecondStatusImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ExtraLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ExtraLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PostalCodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TransactionNumberText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DeductionFilePicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents DebitCreditPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents InvoiceNumberLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FullDeductionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DescriptionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ShippingAmountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ManualReceiptLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InvoiceReceivedDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FactorTransactionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondTypeLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents Label_TotalFoDay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label_Days As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit_AllowTimeLab As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookUpEdit_TimeDelay As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton_SaveStatus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckEdit_Check_A As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupAFieldOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupAFieldTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupAFieldThree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupAFieldFour As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEdit_Check_B As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBFieldOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBFieldTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBFieldThree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBFieldFour As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FO As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModeSelector As DevExpress.XtraEditors.RadioGroup

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in one
    ' scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.label20 = New DevExpress.XtraEditors.LabelControl()
        Me.label22 = New DevExpress.XtraEditors.LabelControl()
        Me.Button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox5 = New DevExpress.XtraEditors.TextEdit()
        Me.Memo7 = New DevExpress.XtraEditors.MemoEdit()
        Me.LookUp8 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Combo11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Spin13 = New DevExpress.XtraEditors.SpinEdit()
        Me.Button14 = New DevExpress.XtraEditors.SimpleButton()
        Me.Group15 = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox24 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox30 = New DevExpress.XtraEditors.TextEdit()
        Me.Combo31 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUp34 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Button37 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox41 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox44 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox46 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUp48 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Memo51 = New DevExpress.XtraEditors.MemoEdit()
        Me.TextBox52 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUp54 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Combo57 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimarySpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.SecondarySpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartTime = New DevExpress.XtraEditors.TimeEdit()
        Me.NameText = New DevExpress.XtraEditors.TextEdit()
        Me.CodeText = New DevExpress.XtraEditors.TextEdit()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.FilterText = New DevExpress.XtraEditors.TextEdit()
        Me.ItemSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RemarksText = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceText = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraText = New DevExpress.XtraEditors.TextEdit()
        Me.TotalText = New DevExpress.XtraEditors.TextEdit()
        Me.TaxText = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CurrencyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PathText = New DevExpress.XtraEditors.TextEdit()
        Me.FileNameText = New DevExpress.XtraEditors.TextEdit()
        Me.FormatLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinkedRecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FoDate_0 = New DevExpress.XtraEditors.DateEdit()
        Me.EditTime_StartFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.CalTotalQty = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.LinkedSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridLookUpEdit_PartName = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProjectIdText = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentTypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.StatusPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DocumentEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupText = New DevExpress.XtraEditors.TextEdit()
        Me.RateThreeText = New DevExpress.XtraEditors.TextEdit()
        Me.PairedCombo = New DevExpress.XtraEditors.LookUpEdit()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.PostalLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DispositionTypeGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.ProjectLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExistingRecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AmountText = New DevExpress.XtraEditors.TextEdit()
        Me.SecondAccountCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TargetAccountLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondCurrencyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondCombo = New DevExpress.XtraEditors.LookUpEdit()
        Me.AmountTwoText = New DevExpress.XtraEditors.TextEdit()
        Me.AmountThreeText = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.SourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondAmountText = New DevExpress.XtraEditors.TextEdit()
        Me.TargetLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuantityText = New DevExpress.XtraEditors.TextEdit()
        Me.CountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ExtraGridLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ExtraLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.DefaultLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DescriptionText = New DevExpress.XtraEditors.TextEdit()
        Me.ActionPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ItemInfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl_ToDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_FoToDate = New DevExpress.XtraEditors.LabelControl()
        Me.MovementTypeEdit = New DevExpress.XtraEditors.RadioGroup()
        Me.SecondItemSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.DefaultTypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GrandTotalText = New DevExpress.XtraEditors.TextEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.KeepCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LinkedSearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CalculatedFactorText = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.FirstItemName = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondPriceText = New DevExpress.XtraEditors.TextEdit()
        Me.ReportTypeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.TextEdit_QtyPerDay = New DevExpress.XtraEditors.TextEdit()
        Me.SelectionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DeliveryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.InvoiceDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SpecialCode1Edit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdRateSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.FourthAmountText = New DevExpress.XtraEditors.TextEdit()
        Me.FourthRateText = New DevExpress.XtraEditors.TextEdit()
        Me.StartDayLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDayLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TertiaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RememberCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RangePanel = New DevExpress.XtraEditors.PanelControl()
        Me.LinkCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SourceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstNumberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondNumberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrintCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstStatusImage = New DevExpress.XtraEditors.PictureEdit()
        Me.SecondStatusImage = New DevExpress.XtraEditors.PictureEdit()
        Me.ExtraLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExtraLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PostalCodeText = New DevExpress.XtraEditors.TextEdit()
        Me.TransactionNumberText = New DevExpress.XtraEditors.TextEdit()
        Me.DeductionFilePicture = New DevExpress.XtraEditors.PictureEdit()
        Me.DebitCreditPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.InvoiceNumberLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FullDeductionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DescriptionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ShippingAmountText = New DevExpress.XtraEditors.TextEdit()
        Me.ManualReceiptLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.InvoiceReceivedDate = New DevExpress.XtraEditors.DateEdit()
        Me.PaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.FactorTransactionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondTypeLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Label_TotalFoDay = New DevExpress.XtraEditors.LabelControl()
        Me.Label_Days = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit_AllowTimeLab = New DevExpress.XtraEditors.CheckEdit()
        Me.LookUpEdit_TimeDelay = New DevExpress.XtraEditors.LookUpEdit()
        Me.SimpleButton_SaveStatus = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckEdit_Check_A = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupAFieldOne = New DevExpress.XtraEditors.TextEdit()
        Me.GroupAFieldTwo = New DevExpress.XtraEditors.TextEdit()
        Me.GroupAFieldThree = New DevExpress.XtraEditors.TextEdit()
        Me.GroupAFieldFour = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit_Check_B = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupBFieldOne = New DevExpress.XtraEditors.TextEdit()
        Me.GroupBFieldTwo = New DevExpress.XtraEditors.TextEdit()
        Me.GroupBFieldThree = New DevExpress.XtraEditors.TextEdit()
        Me.GroupBFieldFour = New DevExpress.XtraEditors.TextEdit()
        Me.FO = New DevExpress.XtraEditors.RadioGroup()
        Me.ModeSelector = New DevExpress.XtraEditors.RadioGroup()
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.label20, Me.label22, Me.Button2, Me.TextBox3, Me.TextBox5, Me.Memo7,
            Me.LookUp8, Me.Combo11, Me.Spin13, Me.Button14, Me.Group15, Me.TextBox24,
            Me.TextBox30, Me.Combo31, Me.LookUp34, Me.Button37, Me.TextBox41, Me.TextBox44,
            Me.TextBox46, Me.LookUp48, Me.Memo51, Me.TextBox52, Me.LookUp54, Me.Combo57,
            Me.PrimarySpinEdit, Me.SecondarySpinEdit, Me.PrimaryLookUp, Me.SecondaryLookUp, Me.StartDate, Me.StartTime,
            Me.NameText, Me.CodeText, Me.SearchText, Me.FilterText, Me.ItemSearch, Me.DetailsGroup,
            Me.RemarksText, Me.ReferenceText, Me.ExtraText, Me.TotalText, Me.TaxText, Me.UnitLookUp,
            Me.CurrencyLookUp, Me.CommentMemo, Me.StatusLookUp, Me.PathText, Me.FileNameText, Me.FormatLookUp,
            Me.FormatLabel, Me.LinkedRecordLookUp, Me.ModeLookUp, Me.FoDate_0, Me.EditTime_StartFromDate, Me.CalTotalQty,
            Me.LinkedSearch, Me.GridLookUpEdit_PartName, Me.ProjectIdText, Me.PaymentTypeLookUp, Me.SecondLookUp, Me.StatusPanel,
            Me.DocumentEdit, Me.GroupText, Me.RateThreeText, Me.PairedCombo, Me.ItemSearchLookUp, Me.PostalLookUp,
            Me.DispositionTypeGroup, Me.ProjectLookUp, Me.ExistingRecordLookUp, Me.AmountText, Me.SecondAccountCheck, Me.TargetAccountLookUp,
            Me.SecondCurrencyLookUp, Me.SecondCombo, Me.AmountTwoText, Me.AmountThreeText, Me.ThirdSpinEdit, Me.SourceLookUp,
            Me.SecondAmountText, Me.TargetLookUp, Me.QuantityText, Me.CountSpin, Me.ExtraGridLookUp, Me.ExtraLookUp3,
            Me.DefaultLookUp, Me.DescriptionText, Me.ActionPanel, Me.ItemInfoLabel, Me.GroupLookUp, Me.LabelControl_ToDate,
            Me.LabelControl_FoToDate, Me.MovementTypeEdit, Me.SecondItemSearch, Me.DefaultTypeLookUp, Me.GrandTotalText, Me.StartDateEdit,
            Me.EndDateEdit, Me.KeepCheck, Me.LinkedSearchButton, Me.SelectionGroup, Me.CopyButton, Me.SecondCheck,
            Me.CalculatedFactorText, Me.CustomerLookUp, Me.EndDate, Me.FirstItemName, Me.ThirdLabel, Me.SecondPriceText,
            Me.ReportTypeRadio, Me.TextEdit_QtyPerDay, Me.SelectionEdit, Me.DeliveryDateEdit, Me.InvoiceDateEdit, Me.SpecialCode1Edit,
            Me.ThirdRateSpin, Me.FourthAmountText, Me.FourthRateText, Me.StartDayLabel, Me.EndDayLabel, Me.TertiaryLookUp,
            Me.RememberCheck, Me.RangePanel, Me.LinkCheck, Me.SourceButton, Me.SourceClearButton, Me.DetailMemo,
            Me.FirstCheck, Me.FirstNumberLabel, Me.SecondNumberLabel, Me.PrintCheck, Me.FirstStatusImage, Me.SecondStatusImage,
            Me.ExtraLookUp1, Me.ExtraLookUp2, Me.PostalCodeText, Me.TransactionNumberText, Me.DeductionFilePicture, Me.DebitCreditPicture,
            Me.InvoiceNumberLookUp, Me.FullDeductionCheck, Me.DescriptionLookUp, Me.ShippingAmountText, Me.ManualReceiptLookUp, Me.InvoiceReceivedDate,
            Me.PaymentDate, Me.FactorTransactionLookUp, Me.SecondTypeLookUp, Me.Label_TotalFoDay, Me.Label_Days, Me.CheckEdit_AllowTimeLab,
            Me.LookUpEdit_TimeDelay, Me.SimpleButton_SaveStatus, Me.CheckEdit_Check_A, Me.GroupAFieldOne, Me.GroupAFieldTwo, Me.GroupAFieldThree,
            Me.GroupAFieldFour, Me.CheckEdit_Check_B, Me.GroupBFieldOne, Me.GroupBFieldTwo, Me.GroupBFieldThree, Me.GroupBFieldFour,
            Me.FO, Me.ModeSelector})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub
End Class
