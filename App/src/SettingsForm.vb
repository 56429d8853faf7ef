' Builds a settings window on a DevExpress form. The constructor runs InitializeComponent, which
' creates a component container, a bar manager owned by it, four edge dock controls, a two-page
' tab control and a long run of text, look-up, check and spin editors. The tab control and editors
' go, in that order, into one auto-scrolling FlowLayoutPanel that fills the client area. The docks
' are added after it and registered with the bar manager, so WinForms docks them to the edges
' first and the panel takes the rest. Dispose frees the container, and the bar manager with it,
' before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles on these fields receive the controls' events,
    ''' and assigning a new instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _barTools As DevExpress.XtraBars.Bar
    Friend WithEvents _barMainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents _barStatus As DevExpress.XtraBars.Bar
    Friend WithEvents _barButtonClose As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Each bar dock control is a strip along one form edge where the bar manager can dock its
    ''' bars.
    ''' </summary>
    Friend WithEvents _barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barButtonOptions As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Tab pages belong to this control's TabPages collection, and only the selected page's
    ''' contents are shown.
    ''' </summary>
    Friend WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabAdvanced As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _buttonBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _buttonOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _buttonTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textDatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textSchema As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textTimeout As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelPort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelDatabase As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Group controls are captioned panels, so the fields inside a group move and hide together
    ''' with it.
    ''' </summary>
    Friend WithEvents _groupConnection As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelSchema As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelTimeout As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelMode As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit offers a drop-down of rows from its data source and reports the chosen key
    ''' through EditValue, which stays Nothing until a row is picked.
    ''' </summary>
    Friend WithEvents _lookUpMode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _buttonHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelLocale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textLocale As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelTheme As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textTheme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupLogging As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textLogFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelLogFile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonLogBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textLogLevel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelLogLevel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textLogSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelLogSize As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupProxy As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textProxyHost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelProxyHost As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textProxyPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelProxyPort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textProxyUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelProxyUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonProxyTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupCache As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _buttonCacheClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textCacheDir As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textCacheSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textCacheAge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelCacheDir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelCacheSize As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonCacheBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonCacheOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelCacheAge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textRetries As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelRetries As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelBackoff As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textBackoff As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelFlush As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonFlush As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textBatch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelBatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelFilter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpFilter As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelSort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _buttonFind As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupFlags As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Check edits expose their state as a Boolean through Checked, or through EditValue when
    ''' bound.
    ''' </summary>
    Friend WithEvents _checkVerbose As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkDebug As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkAutoSave As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelFlags As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A plain Windows Forms Label, unlike the DevExpress LabelControl fields around it, so it does
    ''' not follow the DevExpress skin.
    ''' </summary>
    Friend WithEvents _labelSpinHint As Label
    ''' <summary>
    ''' SpinEdit keeps its number as a Decimal in Value, so callers must convert it before using it
    ''' as an Integer count.
    ''' </summary>
    Friend WithEvents _spinThreads As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _groupRetention As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelKeep As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Also a plain Windows Forms Label, styled apart from the DevExpress labels.
    ''' </summary>
    Friend WithEvents _labelKeepHint As Label
    Friend WithEvents _spinKeepDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _checkPurge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _buttonImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonUndo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonRedo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonPaste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonDefaults As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textHeader As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelFooter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textFooter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _checkEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkStartup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkNotify As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' A String field starts as Nothing, so code that reads it before any assignment must handle a
    ''' null string.
    ''' </summary>
    Private _currentValue As String

    ''' <summary>
    ''' InitializeComponent must run before anything touches the controls, because until then none
    ''' of them exist and every control reference is Nothing. Code that sets control values belongs
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only then. Checking _components for Nothing covers a form whose
        ' InitializeComponent failed before creating the container. Disposing the container also
        ' disposes the bar manager, which was created with the container as its owner.
        If disposing AndAlso _components IsNot Nothing Then
            ' Disposing the container disposes each component registered in it, not only the
            ' container itself.
            _components.Dispose()
        End If
        ' The base call comes last so the form's own handle and child controls are released after
        ' the container. Leaving it out would skip the base form's cleanup.
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.YearEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UserNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThemeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ServerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EnableLoggingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EnableCacheCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AutoStartCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.RetrySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ProxyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DatabaseEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UseSslCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.KeepAliveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShowTipsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.AttachmentPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.MainTabControl, Me.NameEdit, Me.CodeEdit, Me.DescriptionEdit, Me.AmountEdit, Me.NotesEdit,
            Me.StatusEdit, Me.ReferenceEdit, Me.CategoryLookUp, Me.ContactEdit, Me.PhoneEdit, Me.AddressEdit,
            Me.CityEdit, Me.PostalEdit, Me.CountryEdit, Me.RegionEdit, Me.YearEdit, Me.QuantityEdit,
            Me.PriceEdit, Me.NoteEdit, Me.EndEdit, Me.UserNameEdit, Me.ThemeLookUp, Me.ServerNameEdit,
            Me.EnableLoggingCheck, Me.EnableCacheCheck, Me.AutoStartCheck, Me.TimeoutSpin, Me.RetrySpin, Me.ProxyCheck,
            Me.PasswordEdit, Me.DatabaseEdit, Me.UseSslCheck, Me.KeepAliveCheck, Me.ShowTipsCheck, Me._checkEnabled,
            Me.AttachmentPathEdit, Me.SecondContactEdit})
        Me.Controls.Add(layout)
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.Controls.Add(Me.TopDock)
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.Controls.Add(Me.BottomDock)
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.Controls.Add(Me.LeftDock)
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.Controls.Add(Me.RightDock)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.MainBarManager.Form = Me
    End Sub
End Class
