''' <summary>
''' The names the callers give the main window (MainForm6's class, AppHost) and the My objects
''' beside it: AppHost.ProductInfo is My.Application, AppHost.FileSystemHelper is My.Computer,
''' AppHost.AppHost is this window's default instance, and the forms are reached by the names
''' below, as AppHost.AppHost.X (and as AppHost.X inside this class). Like My.Forms, each name
''' keeps one instance until it is disposed; the forms whose code is not in the source are
''' plain forms titled with their name.
''' </summary>
Partial Public NotInheritable Class AppHost

    ''' <summary>
    ''' Every caller shares this table, so each key maps to at most one form for the whole process.
    ''' Entries are never removed: a disposed form stays in the table until the next request under
    ''' its key replaces it. Keys are compared with the default case-sensitive string comparer, so
    ''' "MainMenu" and "mainmenu" would be two different windows.
    ''' </summary>
    Private Shared ReadOnly _openForms As New Dictionary(Of String, Form)

    Friend Shared ReadOnly Property ProductInfo As My.MyApplication
        Get
            ' Returns the My.Application object itself, so callers read the same application-level
            ' data and events as code that uses My.Application directly.
            Return My.Application
        End Get
    End Property

    Friend Shared ReadOnly Property FileSystemHelper As My.MyComputer
        Get
            ' Returns the My.Computer object itself, not a wrapper. File and clipboard calls made
            ' through this name behave exactly as they do through My.Computer.
            Return My.Computer
        End Get
    End Property

    Friend Shared ReadOnly Property AppHost As AppHost
        Get
            ' My.Forms creates this default instance on first read and creates a new one after the
            ' old one is disposed. A reference kept across a close can therefore point at a dead
            ' window, so read the property again rather than caching it.
            Return My.Forms.AppHost
        End Get
    End Property

    ''' <summary>
    ''' The status item that shows how long the last timed run took.
    ''' </summary>
    Friend Function GetTimingBarItem() As DevExpress.XtraBars.BarStaticItem
        ' Returns the control itself, so a caller changes what the status bar shows by setting its
        ' Caption. Nothing here formats or resets the time.
        Return LoadTimeItem
    End Function

    ''' <summary>
    ''' Returns the one form kept under name, building it when needed. Example: the first call with
    ''' "X" finds no entry, runs create and stores the result. A second call returns that same
    ''' object. Once the form has been closed after Show, which disposes it, the next call builds a
    ''' fresh one. A form closed after ShowDialog is only hidden, so it comes back with its old
    ''' state.
    ''' </summary>
    Private Shared Function Instance(ByVal name As String, ByVal create As Func(Of Form)) As Form
        Dim frm As Form = Nothing
        ' OrElse short-circuits, so IsDisposed is read only when TryGetValue found an entry. This
        ' keeps frm from being Nothing at that point.
        If Not _openForms.TryGetValue(name, frm) OrElse frm.IsDisposed Then
            ' create runs only here, so each form's constructor and InitializeComponent run once
            ' per lifetime under its key.
            frm = create()
            ' The indexer adds a new entry or overwrites an old one. This is how a disposed form
            ' is replaced.
            _openForms(name) = frm
        End If
        ' The caller gets the stored object, not a copy. Any field it sets stays on the form for
        ' the next caller under the same key.
        Return frm
    End Function

    Private Shared Function Plain(ByVal name As String) As Form
        ' Uses name as the key and as the form's Name and Text, so each caller of Plain gets its
        ' own bare window titled with its own name. The lambda only builds a form when Instance
        ' needs a new one.
        Return Instance(name, Function() New Form With {.Name = name, .Text = name})
    End Function

    ' The handlers bxwj, bxux and bxaf, which the window's own handlers call, are not in the source:
    ' like the lost forms below, each shows the plain window titled with its name.
    Private Sub bxwj(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Show with Me as owner keeps the window above the main window and minimizes it with that
        ' window. Repeated clicks reuse the cached window instead of opening a second one.
        Plain(NameOf(bxwj)).Show(Me)
    End Sub

    Private Sub bxux(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Plain(NameOf(bxux)).Show(Me)
    End Sub

    Private Sub bxaf()
        ' Works like the two handlers above but takes no arguments; the window is again owned by
        ' the main window.
        Plain(NameOf(bxaf)).Show(Me)
    End Sub

    ''' <summary>
    ''' Start-up calls this for the data folder's "zip" and "crys.key" files when they are there;
    ''' the code that decrypts them is not in the source, so it fails and start-up reports it.
    ''' </summary>
    Private Sub DecryptFile(ByVal path As String)
        ' Every call throws, with path as the exception message. The caller sees a
        ' NotSupportedException naming the file, and nothing is read or written.
        Throw New NotSupportedException(path)
    End Sub

    Friend Shared Function MainForm() As AppHost
        ' Returns the same instance as the AppHost property and GetMainForm; all three read
        ' My.Forms.AppHost.
        Return My.Forms.AppHost
    End Function

    Friend Shared Function GetMainForm() As AppHost
        Return My.Forms.AppHost
    End Function

    Friend Shared Function SettingsForm() As SettingsForm
        ' SettingsForm, GetSettingsForm, GetSetupForm, CurrentChildForm and GetConnectionForm all
        ' return this one default instance. A value set on the form through one name is seen
        ' through all the others.
        Return My.Forms.SettingsForm
    End Function

    Friend Shared Function GetSettingsForm() As SettingsForm
        Return My.Forms.SettingsForm
    End Function

    Friend Shared Function AboutForm() As AboutForm
        ' AboutForm and GetAboutForm return different types and different windows. GetContactForm
        ' and GetReportForm both go through this function, not through AboutForm2.
        Return My.Forms.AboutForm
    End Function

    Friend Shared Function GetAboutForm() As AboutForm2
        Return My.Forms.AboutForm2
    End Function

    Friend Shared Function DetailForm() As AllocationForm3
        ' Keeps one AllocationForm3 under the key DetailForm. Its public fields, such as Itm,
        ' TargetId and Caller, are not reset between calls. A caller must set every field it
        ' relies on before showing the form again; only a disposed form starts over with the
        ' defaults.
        Return CType(Instance(NameOf(DetailForm), Function() New AllocationForm3()), AllocationForm3)
    End Function

    Friend Shared Function GetSetupForm() As SettingsForm
        Return My.Forms.SettingsForm
    End Function

    ' These open under the key that OptionsForm2 carries as its Name.
    Friend Shared Function ActivationForm() As OptionsForm2
        ' This and GetOptionsForm return the same OptionsForm2 default instance, despite their
        ' different names.
        Return My.Forms.OptionsForm2
    End Function

    Friend Shared Function GetOptionsForm() As OptionsForm2
        Return My.Forms.OptionsForm2
    End Function

    Friend Shared Function AlertLocatedForm() As Form
        Return Plain(NameOf(AlertLocatedForm))
    End Function

    Friend Shared Function ClaimReceivedForm() As Form
        Return Plain(NameOf(ClaimReceivedForm))
    End Function

    Friend Shared Function ClaimRequestForm() As Form
        Return Plain(NameOf(ClaimRequestForm))
    End Function

    Friend Shared Function ConnectionForm() As Form
        ' A bare window of its own, separate from GetConnectionForm, which returns the settings
        ' form.
        Return Plain(NameOf(ConnectionForm))
    End Function

    Friend Shared Function CoraForm() As Form
        Return Plain(NameOf(CoraForm))
    End Function

    Friend Shared Function CorbForm() As Form
        Return Plain(NameOf(CorbForm))
    End Function

    Friend Shared Function CotrForm() As Form
        Return Plain(NameOf(CotrForm))
    End Function

    Friend Shared Function CotsForm() As Form
        Return Plain(NameOf(CotsForm))
    End Function

    Friend Shared Function CoviForm() As Form
        Return Plain(NameOf(CoviForm))
    End Function

    Friend Shared Function CreateViewerForm() As Form
        Return Plain(NameOf(CreateViewerForm))
    End Function

    Friend Shared Function CrmForm() As Form
        Return Plain(NameOf(CrmForm))
    End Function

    Friend Shared Function CurrentChildForm() As SettingsForm
        Return My.Forms.SettingsForm
    End Function

    Friend Shared Function FirstRegisteredForm() As Form
        Return Plain(NameOf(FirstRegisteredForm))
    End Function

    Friend Shared Function FollowUpForm() As Form
        Return Plain(NameOf(FollowUpForm))
    End Function

    Friend Shared Function FollowUpForm2() As Form
        Return Plain(NameOf(FollowUpForm2))
    End Function

    Friend Shared Function GetAlertWindow() As Form
        Return Plain(NameOf(GetAlertWindow))
    End Function

    Friend Shared Function GetAlternateWindow() As Form
        Return Plain(NameOf(GetAlternateWindow))
    End Function

    Friend Shared Function GetChildForm() As Form
        Return Plain(NameOf(GetChildForm))
    End Function

    Friend Shared Function GetConfigDialog() As Form
        Return Plain(NameOf(GetConfigDialog))
    End Function

    Friend Shared Function GetConnectionForm() As SettingsForm
        Return My.Forms.SettingsForm
    End Function

    Friend Shared Function GetContactForm() As Form
        ' Returns the AboutForm default instance, shared with GetReportForm, rather than a window
        ' of its own.
        Return AboutForm()
    End Function

    Friend Shared Function GetDefaultWindow() As Form
        Return Plain(NameOf(GetDefaultWindow))
    End Function

    Friend Shared Function GetEighthWindow() As Form
        Return Plain(NameOf(GetEighthWindow))
    End Function

    Friend Shared Function GetEleventhWindow() As Form
        Return Plain(NameOf(GetEleventhWindow))
    End Function

    Friend Shared Function GetFifthWindow() As Form
        Return Plain(NameOf(GetFifthWindow))
    End Function

    Friend Shared Function GetFilterForm() As Component40
        ' Instance stores every form as Form. The CType back to Component40 succeeds because no
        ' other function stores a different type under this key.
        Return CType(Instance(NameOf(GetFilterForm), Function() New Component40()), Component40)
    End Function

    Friend Shared Function GetFirstForm() As ExportForm8
        ' Cached like GetFilterForm, so repeated calls return one ExportForm8 until it is
        ' disposed.
        Return CType(Instance(NameOf(GetFirstForm), Function() New ExportForm8()), ExportForm8)
    End Function

    Friend Shared Function GetFirstReportForm() As Form
        Return Plain(NameOf(GetFirstReportForm))
    End Function

    Friend Shared Function GetFirstToolForm() As Form
        Return Plain(NameOf(GetFirstToolForm))
    End Function

    Friend Shared Function GetFirstWindow() As Form
        Return Plain(NameOf(GetFirstWindow))
    End Function

    Friend Shared Function GetFollowUpForm() As Form
        ' Its key differs from FollowUpForm and FollowUpForm2, so these three functions return
        ' three separate windows.
        Return Plain(NameOf(GetFollowUpForm))
    End Function

    Friend Shared Function GetFormInstance() As Form
        Return Plain(NameOf(GetFormInstance))
    End Function

    Friend Shared Function GetFourteenthWindow() As Form
        Return Plain(NameOf(GetFourteenthWindow))
    End Function

    Friend Shared Function GetFourthWindow() As Form
        Return Plain(NameOf(GetFourthWindow))
    End Function

    Friend Shared Function GetInstance() As DataViewerForm
        ' The DataViewerForm is cached under the key GetInstance. It is one viewer shared by every
        ' caller, not a new viewer per call.
        Return CType(Instance(NameOf(GetInstance), Function() New DataViewerForm()), DataViewerForm)
    End Function

    Friend Shared Function GetMainWindow() As MainForm12
        ' This MainForm12 is separate from the AppHost window that MainForm and GetMainForm
        ' return, and from the bare MainWindow below.
        Return CType(Instance(NameOf(GetMainWindow), Function() New MainForm12()), MainForm12)
    End Function

    Friend Shared Function GetNinthWindow() As Form
        Return Plain(NameOf(GetNinthWindow))
    End Function

    Friend Shared Function GetParentForm() As Form
        Return Plain(NameOf(GetParentForm))
    End Function

    Friend Shared Function GetPrimaryWindow() As Form
        Return Plain(NameOf(GetPrimaryWindow))
    End Function

    Friend Shared Function GetPrintScreen() As Form
        Return Plain(NameOf(GetPrintScreen))
    End Function

    Friend Shared Function GetQuaternaryWindow() As Form
        Return Plain(NameOf(GetQuaternaryWindow))
    End Function

    Friend Shared Function GetQuinaryWindow() As Form
        Return Plain(NameOf(GetQuinaryWindow))
    End Function

    Friend Shared Function GetRecordForm() As GridDataForm3
        ' One GridDataForm3 is shared by all callers. Rows or filters left by one caller are still
        ' there for the next.
        Return CType(Instance(NameOf(GetRecordForm), Function() New GridDataForm3()), GridDataForm3)
    End Function

    Friend Shared Function GetReportForm() As Form
        ' Returns the same AboutForm default instance as GetContactForm.
        Return AboutForm()
    End Function

    Friend Shared Function GetResultForm() As Form
        Return Plain(NameOf(GetResultForm))
    End Function

    Friend Shared Function GetResultsForm() As Form
        Return Plain(NameOf(GetResultsForm))
    End Function

    Friend Shared Function GetSecondForm() As SelectionDialog
        ' A SelectionDialog kept by Instance. When shown with ShowDialog it is hidden, not
        ' disposed, on close, so an earlier selection can still be on it when it reopens.
        Return CType(Instance(NameOf(GetSecondForm), Function() New SelectionDialog()), SelectionDialog)
    End Function

    Friend Shared Function GetSecondReportForm() As Form
        Return Plain(NameOf(GetSecondReportForm))
    End Function

    Friend Shared Function GetSecondToolForm() As Form
        Return Plain(NameOf(GetSecondToolForm))
    End Function

    Friend Shared Function GetSecondWindow() As Form
        Return Plain(NameOf(GetSecondWindow))
    End Function

    Friend Shared Function GetSecondaryWindow() As Form
        Return Plain(NameOf(GetSecondaryWindow))
    End Function

    Friend Shared Function GetSeventhWindow() As Form
        Return Plain(NameOf(GetSeventhWindow))
    End Function

    Friend Shared Function GetSharedForm() As AssignmentDialog
        ' One AssignmentDialog is shared by every caller, so its state carries over between uses
        ' like the other typed forms here.
        Return CType(Instance(NameOf(GetSharedForm), Function() New AssignmentDialog()), AssignmentDialog)
    End Function

    Friend Shared Function GetSixthWindow() As Form
        Return Plain(NameOf(GetSixthWindow))
    End Function

    Friend Shared Function GetTenthWindow() As Form
        Return Plain(NameOf(GetTenthWindow))
    End Function

    Friend Shared Function GetTertiaryWindow() As Form
        Return Plain(NameOf(GetTertiaryWindow))
    End Function

    Friend Shared Function GetThirdWindow() As Form
        Return Plain(NameOf(GetThirdWindow))
    End Function

    Friend Shared Function GetThirteenthWindow() As Form
        Return Plain(NameOf(GetThirteenthWindow))
    End Function

    Friend Shared Function GetToolsForm() As Form
        Return Plain(NameOf(GetToolsForm))
    End Function

    Friend Shared Function GetTwelfthWindow() As Form
        Return Plain(NameOf(GetTwelfthWindow))
    End Function

    Friend Shared Function GetViewerForm() As PricingForm
        ' The return type is PricingForm, not a viewer type; go by the return type rather than the
        ' function's name.
        Return CType(Instance(NameOf(GetViewerForm), Function() New PricingForm()), PricingForm)
    End Function

    Friend Shared Function GetWindowOne() As Form
        Return Plain(NameOf(GetWindowOne))
    End Function

    Friend Shared Function GetWindowThree() As Form
        Return Plain(NameOf(GetWindowThree))
    End Function

    Friend Shared Function GetWindowTwo() As Form
        Return Plain(NameOf(GetWindowTwo))
    End Function

    Friend Shared Function HelpWindow() As Form
        Return Plain(NameOf(HelpWindow))
    End Function

    Friend Shared Function HiddenForm() As Form
        Return Plain(NameOf(HiddenForm))
    End Function

    Friend Shared Function LocalApplicationForm() As Form
        Return Plain(NameOf(LocalApplicationForm))
    End Function

    Friend Shared Function LocalReviewForm() As Form
        Return Plain(NameOf(LocalReviewForm))
    End Function

    Friend Shared Function LocatedFormA() As Form
        Return Plain(NameOf(LocatedFormA))
    End Function

    Friend Shared Function LocatedFormE() As Form
        Return Plain(NameOf(LocatedFormE))
    End Function

    Friend Shared Function LocatedFormF() As Form
        Return Plain(NameOf(LocatedFormF))
    End Function

    Friend Shared Function LocatedFormJ() As Form
        Return Plain(NameOf(LocatedFormJ))
    End Function

    Friend Shared Function LocatedFormL() As Form
        Return Plain(NameOf(LocatedFormL))
    End Function

    Friend Shared Function LocatedFormN() As Form
        Return Plain(NameOf(LocatedFormN))
    End Function

    Friend Shared Function LocatedFormP() As Form
        Return Plain(NameOf(LocatedFormP))
    End Function

    Friend Shared Function LocatedFormW() As Form
        Return Plain(NameOf(LocatedFormW))
    End Function

    Friend Shared Function LocatedFormX() As Form
        Return Plain(NameOf(LocatedFormX))
    End Function

    Friend Shared Function LogViewer() As Form
        Return Plain(NameOf(LogViewer))
    End Function

    Friend Shared Function LogWindow() As Form
        Return Plain(NameOf(LogWindow))
    End Function

    Friend Shared Function LoggingSettingsForm() As Form
        Return Plain(NameOf(LoggingSettingsForm))
    End Function

    Friend Shared Function MainMenu() As DevExpress.XtraEditors.XtraForm
        ' Builds an XtraForm, so it uses the DevExpress look and feel. Otherwise it follows the
        ' same pattern as Plain: the key, Name and Text are all MainMenu.
        Return CType(Instance(NameOf(MainMenu), Function() New DevExpress.XtraEditors.XtraForm With {.Name = NameOf(MainMenu), .Text = NameOf(MainMenu)}), DevExpress.XtraEditors.XtraForm)
    End Function

    Friend Shared Function MainMenuForm() As Form
        Return Plain(NameOf(MainMenuForm))
    End Function

    Friend Shared Function MainWindow() As Form
        ' A bare window titled MainWindow. It is neither the application's main form nor
        ' MainForm12.
        Return Plain(NameOf(MainWindow))
    End Function

    Friend Shared Function MemberCardForm() As Form
        Return Plain(NameOf(MemberCardForm))
    End Function

    Friend Shared Function MemberRuleForm() As Form
        Return Plain(NameOf(MemberRuleForm))
    End Function

    Friend Shared Function OptionsWindow() As Form
        Return Plain(NameOf(OptionsWindow))
    End Function

    Friend Shared Function OwnerWindow() As Form
        Return Plain(NameOf(OwnerWindow))
    End Function

    Friend Shared Function PlacementForm() As Form
        Return Plain(NameOf(PlacementForm))
    End Function

    Friend Shared Function PointTransactionForm() As Form
        Return Plain(NameOf(PointTransactionForm))
    End Function

    Friend Shared Function PrimaryStartupForm() As Form
        Return Plain(NameOf(PrimaryStartupForm))
    End Function

    Friend Shared Function PrimaryWindow() As Form
        Return Plain(NameOf(PrimaryWindow))
    End Function

    Friend Shared Function ReleaseNotesForm() As ActivationForm2
        ' ReleaseNotesForm returns an ActivationForm2, while ActivationForm returns an
        ' OptionsForm2. Choose by return type, not by name.
        Return CType(Instance(NameOf(ReleaseNotesForm), Function() New ActivationForm2()), ActivationForm2)
    End Function

    Friend Shared Function ReportsWindow() As Form
        Return Plain(NameOf(ReportsWindow))
    End Function

    Friend Shared Function ReviewForm() As Form
        Return Plain(NameOf(ReviewForm))
    End Function

    Friend Shared Function RmaAdminForm() As Form
        Return Plain(NameOf(RmaAdminForm))
    End Function

    Friend Shared Function RmaManageForm() As Form
        Return Plain(NameOf(RmaManageForm))
    End Function

    Friend Shared Function RmaToCenterForm() As Form
        Return Plain(NameOf(RmaToCenterForm))
    End Function

    Friend Shared Function SecondaryStartupForm() As Form
        Return Plain(NameOf(SecondaryStartupForm))
    End Function

    Friend Shared Function SecondaryWindow() As Form
        Return Plain(NameOf(SecondaryWindow))
    End Function

    Friend Shared Function ServerApplicationForm() As Form
        Return Plain(NameOf(ServerApplicationForm))
    End Function

    Friend Shared Function StockIssueAdminForm() As Form
        Return Plain(NameOf(StockIssueAdminForm))
    End Function

    Friend Shared Function TechnicianRequestForm() As Form
        Return Plain(NameOf(TechnicianRequestForm))
    End Function

    Friend Shared Function UsersWindow() As Form
        Return Plain(NameOf(UsersWindow))
    End Function

    Friend Shared Function WelcomeForm() As Form
        Return Plain(NameOf(WelcomeForm))
    End Function

    Friend Shared Function aturDplPencarian() As Form
        Return Plain(NameOf(aturDplPencarian))
    End Function

    Friend Shared Function cops() As Form
        Return Plain(NameOf(cops))
    End Function

    Friend Shared Function copt() As Form
        Return Plain(NameOf(copt))
    End Function

    Friend Shared Function GetReferenceGroupForm() As Form
        Return Plain(NameOf(GetReferenceGroupForm))
    End Function

    Friend Shared Function coqe() As Form
        Return Plain(NameOf(coqe))
    End Function

    Friend Shared Function coqf() As Form
        Return Plain(NameOf(coqf))
    End Function

    Friend Shared Function coqi() As Form
        Return Plain(NameOf(coqi))
    End Function

    Friend Shared Function coql() As Form
        Return Plain(NameOf(coql))
    End Function

    Friend Shared Function coqn() As Form
        Return Plain(NameOf(coqn))
    End Function

    Friend Shared Function GetHelpForm() As Form
        Return Plain(NameOf(GetHelpForm))
    End Function

    Friend Shared Function coqr() As Form
        Return Plain(NameOf(coqr))
    End Function

    Friend Shared Function coqs() As Form
        Return Plain(NameOf(coqs))
    End Function

    Friend Shared Function coqx() As Form
        Return Plain(NameOf(coqx))
    End Function

    Friend Shared Function coqy() As Form
        Return Plain(NameOf(coqy))
    End Function

    Friend Shared Function coqz() As Form
        Return Plain(NameOf(coqz))
    End Function

    Friend Shared Function GetQuotientForm() As QuotientForm
        ' A QuotientForm cached under its own key. Its state lasts until the form is disposed.
        Return CType(Instance(NameOf(GetQuotientForm), Function() New QuotientForm()), QuotientForm)
    End Function

    Friend Shared Function cork() As Form
        Return Plain(NameOf(cork))
    End Function

    Friend Shared Function corm() As Form
        Return Plain(NameOf(corm))
    End Function

    Friend Shared Function corn() As Form
        Return Plain(NameOf(corn))
    End Function

    Friend Shared Function coro() As Form
        Return Plain(NameOf(coro))
    End Function

    Friend Shared Function corw() As Form
        Return Plain(NameOf(corw))
    End Function

    Friend Shared Function cosg() As Form
        Return Plain(NameOf(cosg))
    End Function

    Friend Shared Function cosh() As Form
        Return Plain(NameOf(cosh))
    End Function

    Friend Shared Function cosi() As Form
        Return Plain(NameOf(cosi))
    End Function

    Friend Shared Function GetBulkUpdateForm() As BulkUpdateForm
        ' One BulkUpdateForm is shared by every caller. A second caller gets the same window while
        ' the first one is still using it.
        Return CType(Instance(NameOf(GetBulkUpdateForm), Function() New BulkUpdateForm()), BulkUpdateForm)
    End Function

    Friend Shared Function cotd() As Form
        Return Plain(NameOf(cotd))
    End Function

    Friend Shared Function coth() As Form
        Return Plain(NameOf(coth))
    End Function

    Friend Shared Function cotl() As Form
        Return Plain(NameOf(cotl))
    End Function

    Friend Shared Function cotm() As Form
        Return Plain(NameOf(cotm))
    End Function

    Friend Shared Function cotn() As Form
        Return Plain(NameOf(cotn))
    End Function

    Friend Shared Function coto() As Form
        Return Plain(NameOf(coto))
    End Function

    Friend Shared Function cotq() As Form
        Return Plain(NameOf(cotq))
    End Function

    Friend Shared Function cotr() As Form
        Return Plain(NameOf(cotr))
    End Function

    Friend Shared Function cotv() As Form
        Return Plain(NameOf(cotv))
    End Function

    Friend Shared Function cotz() As Form
        Return Plain(NameOf(cotz))
    End Function

    Friend Shared Function coug() As Form
        Return Plain(NameOf(coug))
    End Function

    Friend Shared Function couh() As Form
        Return Plain(NameOf(couh))
    End Function

    Friend Shared Function GetTextReplaceForm() As TextReplaceForm
        ' A TextReplaceForm cached like the other typed forms. Text typed into it stays there
        ' between openings until it is disposed.
        Return CType(Instance(NameOf(GetTextReplaceForm), Function() New TextReplaceForm()), TextReplaceForm)
    End Function

    Friend Shared Function cout() As Form
        Return Plain(NameOf(cout))
    End Function

    Friend Shared Function covb() As Form
        Return Plain(NameOf(covb))
    End Function

    Friend Shared Function SellerCommissionsForm() As Form
        ' A bare window with no controls of its own, only the Name and Text that Plain gives it.
        Return Plain(NameOf(SellerCommissionsForm))
    End Function

    Friend Shared Function cove() As Form
        Return Plain(NameOf(cove))
    End Function

    Friend Shared Function covf() As Form
        Return Plain(NameOf(covf))
    End Function

    Friend Shared Function covj() As Form
        Return Plain(NameOf(covj))
    End Function

    Friend Shared Function covp() As Form
        Return Plain(NameOf(covp))
    End Function

    Friend Shared Function covq() As Form
        Return Plain(NameOf(covq))
    End Function

    Friend Shared Function covr() As Form
        Return Plain(NameOf(covr))
    End Function

    Friend Shared Function covz() As Form
        Return Plain(NameOf(covz))
    End Function

    Friend Shared Function cowb() As Form
        Return Plain(NameOf(cowb))
    End Function

    Friend Shared Function cowc() As Form
        ' The last of the Plain windows. A new window follows the same pattern: one function
        ' passing its own NameOf to Plain. Each key must be unique, or Instance would return
        ' another function's form.
        Return Plain(NameOf(cowc))
    End Function
End Class
