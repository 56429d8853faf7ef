Partial NotInheritable Class AppHost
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

	'The menu entries, status items, timer and tool tip controller that other forms reach on the main window.
	Friend WithEvents AverageCostItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BankAccountPlanItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BaseDefinitionsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BrandSymbolItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents CashAccountPlanItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ConsumptionTaxItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ContractorsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents CounterpartContactsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents CurrencyTypeItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents DeliveryNoteRemarksItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ExchangeRateItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ExchangeRateSettingsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents FilterFeatureItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents InternalContactsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents LicenseSeatsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents NoticeDescriptionItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PaymentItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PaymentTermsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ProductTypeItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ProfessionItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ProjectsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PropertyItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents StaffGroupItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents SupplyTypesItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents TranslationEditorBarItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents WarehousesItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents WorkTypeItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents NavItem1 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents NavItem2 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents NavItem3 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents NavItem4 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents SeatManagementItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PrintJobButton As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents barActivation As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents barLocalItem1 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents barLocalItem2 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents AlertInfo As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents ElapsedTimeBarItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents ElapsedTimeItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents LanguageBarItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents LicenseStatusItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents LoadTimeBarItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents LoadTimeItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents StatusBarItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents StatusDateItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents StatusTimeItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents TimeStatusItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents TimerBarItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents archTime As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents barConnectionStatus As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents barDatabaseVersion As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents barServerInfo As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents barWarehouse As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents btmark_Time As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents lstTime As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents rbbBtnVersionBD As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents vtoraZiskanaPonuda As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents ServiceTimer As System.Windows.Forms.Timer
	Friend WithEvents DefaultToolTipController1 As DevExpress.Utils.DefaultToolTipController

End Class
