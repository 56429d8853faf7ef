' Builds the form's whole interface: the constructor creates every editor, grid and tab page and
' places them in one auto-scrolling flow panel on an 800 by 600 client area. Dispose releases the
' component container, and IsImportRestricted returns True unconditionally.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private _pendingText As String = String.Empty
    Private _intList As New List(Of Integer)
    Private _itemNames As New List(Of String)
    Private _textEdits As New List(Of TextEdit)
    Private _countValue As Integer = 1

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so the event handlers and
    ''' other members of the class depend on this call having completed first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose managed components on an explicit Dispose call; _components is Nothing
        ' unless something assigns it.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in one
    ' scrolling panel, with the grid views in their grids and the pages in their tab controls.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.dateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.progressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.labelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.checkEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.checkEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.textEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.gridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.gridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.simpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.ValueColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.EighthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SeventhLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PrefixCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrefixText = New DevExpress.XtraEditors.TextEdit()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ColumnIndexesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EleventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NinthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FifteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentiethTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NineteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SeventeenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EighthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwelfthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ContinueOnErrorCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NinthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClientLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.MaterialTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CustomsTaxTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ObservationsTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ReferencePriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PackagingPriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DeliveryPriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.UnpackingPriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.OfficeRentTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FirstChpTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FirstQuantityTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondQuantityTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.MonthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.AirTransportCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.AdminCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ContractNumberTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.BeneficiaryTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.AgencyCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ShippingCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ShippingTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NoticesTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NpvTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NrvTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.HubTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.WeightRateTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.UnpackingCodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.HandlingUnitTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.UnpackingTransportTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CarnetPriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GuaranteePriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.StationPriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.StorageTransportTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CustomsTransportTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DomesticTransportTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CalibrationTransportTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.InspectionTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.RentTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CarrierTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.OverweightFeeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.StorageFeeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ExchangeRateTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.VatTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FolderPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit04 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit05 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit06 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit07 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit08 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit09 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.LinkedTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit01 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit02 = New DevExpress.XtraEditors.TextEdit()
        Me.OrderEdit03 = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.FourthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.FifthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodePageEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ColumnSearchControl = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.DownloadProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.DownloadStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.gridControl1.MainView = Me.gridView1
        Me.gridControl1.ViewCollection.Add(Me.gridView1)
        Me.tabControl1.TabPages.Add(Me.tabPage2)
        Me.gridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPage2.Controls.Add(Me.gridControl2)
        Me.gridControl2.MainView = Me.gridView2
        Me.gridControl2.ViewCollection.Add(Me.gridView2)
        Me.tabControl1.TabPages.Add(Me.SecondTabPage)
        Me.tabControl1.TabPages.Add(Me.ThirdTabPage)
        Me.tabControl1.TabPages.Add(Me.FourthTabPage)
        Me.tabControl1.TabPages.Add(Me.FifthTabPage)
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.textEdit1, Me.textEdit2, Me.textEdit3, Me.textEdit4, Me.textEdit5, Me.textEdit6,
            Me.dateEdit1, Me.textEdit7, Me.lookUpEdit2, Me.textEdit8, Me.textEdit9, Me.textEdit10,
            Me.textEdit11, Me.checkEdit1, Me.progressBar1, Me.labelControl12, Me.textEdit12, Me.textEdit13,
            Me.textEdit15, Me.textEdit16, Me.lookUpEdit3, Me.checkEdit2, Me.groupControl3, Me.checkEdit3,
            Me.textEdit18, Me.textEdit19, Me.tabControl1, Me.gridControl1, Me.simpleButton12, Me.ValueColumnEdit,
            Me.CodeColumnEdit, Me.SearchLookUp, Me.EighthLookUp, Me.SeventhLookUp, Me.SixthTextBox, Me.PrefixCheck,
            Me.PrefixText, Me.FirstLookUp, Me.FifthLookUp, Me.FourthLookUp, Me.ThirdLookUp, Me.SecondLookUp,
            Me.ColumnIndexesEdit, Me.EleventhTextBox, Me.TenthTextBox, Me.NinthTextBox, Me.FourthTextBox, Me.FourteenthTextBox,
            Me.FifteenthTextBox, Me.SixteenthTextBox, Me.TwentiethTextBox, Me.NineteenthTextBox, Me.SeventeenthTextBox, Me.SecondTextBox,
            Me.FifthTextBox, Me.EighthTextBox, Me.SeventhTextBox, Me.ThirdTextBox, Me.TwelfthTextBox, Me.SecondCheckBox,
            Me.FirstCheckBox, Me.ContinueOnErrorCheck, Me.NinthLookUp, Me.TenthLookUp, Me.ClientLookUp, Me.MaterialTextBox,
            Me.CustomsTaxTextBox, Me.ObservationsTextBox, Me.ReferencePriceTextBox, Me.PackagingPriceTextBox, Me.DeliveryPriceTextBox, Me.UnpackingPriceTextBox,
            Me.OfficeRentTextBox, Me.FirstChpTextBox, Me.FirstQuantityTextBox, Me.SecondQuantityTextBox, Me.MonthTextBox, Me.AirTransportCheckBox,
            Me.AdminCheckBox, Me.ContractNumberTextBox, Me.BeneficiaryTextBox, Me.AgencyCheckBox, Me.ShippingCheckBox, Me.ShippingTextBox,
            Me.NoticesTextBox, Me.NpvTextBox, Me.NrvTextBox, Me.HubTextBox, Me.WeightRateTextBox, Me.UnpackingCodeTextBox,
            Me.HandlingUnitTextBox, Me.UnpackingTransportTextBox, Me.CarnetPriceTextBox, Me.GuaranteePriceTextBox, Me.StationPriceTextBox, Me.StorageTransportTextBox,
            Me.CustomsTransportTextBox, Me.DomesticTransportTextBox, Me.CalibrationTransportTextBox, Me.InspectionTextBox, Me.RentTextBox, Me.CarrierTextBox,
            Me.OverweightFeeTextBox, Me.StorageFeeTextBox, Me.ExchangeRateTextBox, Me.VatTextBox, Me.FolderPathEdit, Me.OrderEdit04,
            Me.OrderEdit05, Me.OrderEdit06, Me.OrderEdit07, Me.OrderEdit08, Me.OrderEdit09, Me.OrderEdit10,
            Me.OrderEdit11, Me.OrderEdit12, Me.OrderEdit13, Me.OrderEdit14, Me.OrderEdit15, Me.OrderEdit16,
            Me.OrderEdit17, Me.OrderEdit18, Me.OrderEdit19, Me.OrderEdit20, Me.OrderEdit21, Me.OrderEdit22,
            Me.OrderEdit23, Me.OrderEdit24, Me.OrderEdit25, Me.OrderEdit26, Me.OrderEdit27, Me.OrderEdit28,
            Me.OrderEdit29, Me.OrderEdit30, Me.OrderEdit31, Me.OrderEdit32, Me.LinkedTextBox, Me.ReferenceTextBox,
            Me.OrderEdit01, Me.OrderEdit02, Me.OrderEdit03, Me.SeventhLabel, Me.CodePageEdit, Me.ColumnSearchControl,
            Me.DownloadProgressBar, Me.DownloadStatusLabel, Me.CancelActionButton})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub

    ' The demo-mode import limit. Its test is not in the source, so in demo mode every import stays
    ' refused, as the other demo-mode checks refuse outright.
    Private Function IsImportRestricted() As Boolean
        Return True
    End Function

End Class
