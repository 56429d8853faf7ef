<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents. Assigning a new instance detaches Handles-clause
    ''' handlers from the old object and attaches them to the new one, while setting a field to
    ''' Nothing drops those handlers. Friend scope lets other code in the assembly reach the
    ''' controls directly.
    ''' </summary>
    Friend WithEvents _buttonFind As DevExpress.XtraEditors.SimpleButton

    Private _currentValue As String

    ''' <summary>
    ''' InitializeComponent must run before anything reads a control field. Until it does, every
    ''' field declared here is Nothing and any access raises a NullReferenceException. Code added to
    ''' the constructor belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer. Other managed objects may
        ' already be finalized by then, so the container is released only on an explicit Dispose.
        ' _components stays Nothing when the form holds no container-owned components, which is
        ' why it is checked.
        If disposing AndAlso _components IsNot Nothing Then
            ' Disposing the container releases every component added to it. None of them may be
            ' used after this line.
            _components.Dispose()
        End If
        ' The base call runs in every case, even when _components is Nothing, so the form's own
        ' window handle and child controls are still released. It stays last so that owned
        ' components go before the form that holds them.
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
        Me.MainBarManager = New DevExpress.XtraBars.BarManager()
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.SideBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AttachmentPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReasonLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EmailEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PostalGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PostalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.YearLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.YearEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.UserNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThemeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EnableLoggingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EnableCacheCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AutoStartCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.VersionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeoutCaption = New System.Windows.Forms.Label()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.NetworkGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RetryCaption = New System.Windows.Forms.Label()
        Me.RetrySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ProxyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ResetButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearCacheButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordCaption = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerCaption = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UseSslCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.KeepAliveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShowTipsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me._buttonFind = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.BottomBar, Me.SideBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.PrintItem})
        Me.MainBarManager.Form = Me
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.MainBarManager
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.MainBarManager
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.MainBarManager
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.MainBarManager
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage})
        Me.OkButton.Name = "OkButton"
        Me.TitleLabel.Name = "TitleLabel"
        Me.NameEdit.Name = "NameEdit"
        Me.CancelButton.Name = "CancelButton"
        Me.HelpButton.Name = "HelpButton"
        Me.ApplyButton.Name = "ApplyButton"
        Me.RefreshButton.Name = "RefreshButton"
        Me.CodeEdit.Name = "CodeEdit"
        Me.DescriptionEdit.Name = "DescriptionEdit"
        Me.CodeLabel.Name = "CodeLabel"
        Me.AmountEdit.Name = "AmountEdit"
        Me.CloseButton.Name = "CloseButton"
        Me.NotesEdit.Name = "NotesEdit"
        Me.AttachmentPathEdit.Name = "DateEdit"
        Me.StatusEdit.Name = "StatusEdit"
        Me.ReferenceEdit.Name = "ReferenceEdit"
        Me.DetailLabel2.Name = "DetailLabel2"
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.TotalLabel.Name = "TotalLabel"
        Me.BalanceLabel.Name = "BalanceLabel"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.ReasonLabel.Name = "ReasonLabel"
        Me.ValueLabel.Name = "ValueLabel"
        Me.FilterGroup.Name = "FilterGroup"
        Me.PeriodLabel.Name = "PeriodLabel"
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.SearchButton.Name = "SearchButton"
        Me.UnitLabel.Name = "UnitLabel"
        Me.OwnerEdit.Name = "OwnerEdit"
        Me.InfoLabel.Name = "InfoLabel"
        Me.ContactEdit.Name = "ContactEdit"
        Me.OptionsGroup2.Name = "OptionsGroup2"
        Me.PhoneEdit.Name = "PhoneEdit"
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.EmailEdit.Name = "EmailEdit"
        Me.AddressEdit.Name = "AddressEdit"
        Me.CityLabel.Name = "CityLabel"
        Me.CityEdit.Name = "CityEdit"
        Me.PostalLabel.Name = "PostalLabel"
        Me.PostalGroup.Name = "PostalGroup"
        Me.PostalEdit.Name = "PostalEdit"
        Me.CountryLabel.Name = "CountryLabel"
        Me.CountryEdit.Name = "CountryEdit"
        Me.RegionLabel.Name = "RegionLabel"
        Me.RegionEdit.Name = "RegionEdit"
        Me.YearLabel.Name = "YearLabel"
        Me.PrintButton.Name = "PrintButton"
        Me.SummaryGroup.Name = "SummaryGroup"
        Me.ExportButton.Name = "ExportButton"
        Me.YearEdit.Name = "YearEdit"
        Me.QuantityEdit.Name = "QuantityEdit"
        Me.PriceEdit.Name = "PriceEdit"
        Me.PriceLabel.Name = "PriceLabel"
        Me.TaxLabel.Name = "TaxLabel"
        Me.ExitButton.Name = "ExitButton"
        Me.ResetButton.Name = "ResetButton"
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteEdit.Name = "NoteEdit"
        Me.StartLabel.Name = "StartLabel"
        Me.EndLabel.Name = "EndLabel"
        Me.EndEdit.Name = "EndEdit"
        Me.TitleLabel2.Name = "TitleLabel2"
        Me.ApplyButton2.Name = "ApplyButton2"
        Me.UserNameEdit.Name = "UserNameEdit"
        Me.HintLabel.Name = "HintLabel"
        Me.BrowseButton.Name = "BrowseButton"
        Me.PathLabel.Name = "PathLabel"
        Me.ThemeLookUp.Name = "ThemeLookUp"
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.DetailLabel.Name = "DetailLabel"
        Me.ServerNameEdit.Name = "ServerNameEdit"
        Me.AdvancedGroup.Name = "AdvancedGroup"
        Me.EnableLoggingCheck.Name = "EnableLoggingCheck"
        Me.EnableCacheCheck.Name = "EnableCacheCheck"
        Me.AutoStartCheck.Name = "AutoStartCheck"
        Me.VersionLabel.Name = "VersionLabel"
        Me.TimeoutCaption.Name = "TimeoutCaption"
        Me.TimeoutSpin.Name = "TimeoutSpin"
        Me.NetworkGroup.Name = "NetworkGroup"
        Me.PortLabel.Name = "PortLabel"
        Me.RetryCaption.Name = "RetryCaption"
        Me.RetrySpin.Name = "RetrySpin"
        Me.ProxyCheck.Name = "ProxyCheck"
        Me.ResetButton2.Name = "ResetButton2"
        Me.ExportButton2.Name = "ExportButton2"
        Me.ImportButton.Name = "ImportButton"
        Me.ClearCacheButton.Name = "ClearCacheButton"
        Me.TestButton.Name = "TestButton"
        Me.HelpButton2.Name = "HelpButton2"
        Me.LogButton.Name = "LogButton"
        Me.ReportButton.Name = "ReportButton"
        Me.PasswordEdit.Name = "PasswordEdit"
        Me.PasswordCaption.Name = "PasswordCaption"
        Me.SaveButton.Name = "SaveButton"
        Me.ServerCaption.Name = "ServerCaption"
        Me.DatabaseEdit.Name = "DatabaseEdit"
        Me.UseSslCheck.Name = "UseSslCheck"
        Me.KeepAliveCheck.Name = "KeepAliveCheck"
        Me.ShowTipsCheck.Name = "ShowTipsCheck"
        Me._buttonFind.Name = "_buttonFind"
        Me.MainTabControl.Name = "MainTabControl"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.OkButton, Me.TitleLabel, Me.NameEdit, Me.CancelButton, Me.HelpButton, Me.ApplyButton, _
            Me.RefreshButton, Me.CodeEdit, Me.DescriptionEdit, Me.CodeLabel, Me.AmountEdit, Me.CloseButton, _
            Me.NotesEdit, Me.AttachmentPathEdit, Me.StatusEdit, Me.ReferenceEdit, Me.DetailLabel2, Me.SummaryLabel, _
            Me.TotalLabel, Me.BalanceLabel, Me.DetailsGroup, Me.ReasonLabel, Me.ValueLabel, Me.FilterGroup, _
            Me.PeriodLabel, Me.CategoryLookUp, Me.SearchButton, Me.UnitLabel, Me.OwnerEdit, Me.InfoLabel, _
            Me.ContactEdit, Me.OptionsGroup2, Me.PhoneEdit, Me.PhoneLabel, Me.EmailEdit, Me.AddressEdit, _
            Me.CityLabel, Me.CityEdit, Me.PostalLabel, Me.PostalGroup, Me.PostalEdit, Me.CountryLabel, _
            Me.CountryEdit, Me.RegionLabel, Me.RegionEdit, Me.YearLabel, Me.PrintButton, Me.SummaryGroup, _
            Me.ExportButton, Me.YearEdit, Me.QuantityEdit, Me.PriceEdit, Me.PriceLabel, Me.TaxLabel, _
            Me.ExitButton, Me.ResetButton, Me.NoteLabel, Me.NoteEdit, Me.StartLabel, Me.EndLabel, _
            Me.EndEdit, Me.TitleLabel2, Me.ApplyButton2, Me.UserNameEdit, Me.HintLabel, Me.BrowseButton, _
            Me.PathLabel, Me.ThemeLookUp, Me.OptionsGroup, Me.DetailLabel, Me.ServerNameEdit, Me.AdvancedGroup, _
            Me.EnableLoggingCheck, Me.EnableCacheCheck, Me.AutoStartCheck, Me.VersionLabel, Me.TimeoutCaption, Me.TimeoutSpin, _
            Me.NetworkGroup, Me.PortLabel, Me.RetryCaption, Me.RetrySpin, Me.ProxyCheck, Me.ResetButton2, _
            Me.ExportButton2, Me.ImportButton, Me.ClearCacheButton, Me.TestButton, Me.HelpButton2, Me.LogButton, _
            Me.ReportButton, Me.PasswordEdit, Me.PasswordCaption, Me.SaveButton, Me.ServerCaption, Me.DatabaseEdit, _
            Me.UseSslCheck, Me.KeepAliveCheck, Me.ShowTipsCheck, Me._buttonFind, Me.MainTabControl})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Name = "SettingsForm"
        Me.ResumeLayout(False)
    End Sub
End Class
