Partial Class EditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents TopToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents SecondaryToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents TertiaryToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents PrimaryButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondaryButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FileOpenDialog As OpenFileDialog
    Friend WithEvents GeneralTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GeneralGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccessTokenLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddressText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefreshTokenLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CityText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RoleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountryText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GeneralDescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DclUrlText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GeneralDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DefaultCodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GeneralOwnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents EmailText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpBox32 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtraText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsFirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsSecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsFourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ParochosUserText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsFifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsSixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SendMyDataXmlText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsSeventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhotoGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PhotoBrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBox07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoCreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoFormatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoTagLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoLinkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinksGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LinksAddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LinksRemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LinksBehaviors As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents LinksFirstLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LinksSecondLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LinksOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LinksCopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBox54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LinksUrlLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LinksTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox58 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LinksNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TextBox66 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents LookUpEdit30 As DevExpress.XtraEditors.LookUpEdit

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, tab pages and grid views in their controls, the rest in one
    ' scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.Components)
        Me.AccessTokenLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AddressText = New DevExpress.XtraEditors.TextEdit()
        Me.RefreshTokenLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CityText = New DevExpress.XtraEditors.TextEdit()
        Me.CodeText = New DevExpress.XtraEditors.TextEdit()
        Me.RoleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountryText = New DevExpress.XtraEditors.TextEdit()
        Me.DclUrlText = New DevExpress.XtraEditors.TextEdit()
        Me.DefaultCodeText = New DevExpress.XtraEditors.TextEdit()
        Me.EmailText = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpBox32 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExtraText = New DevExpress.XtraEditors.TextEdit()
        Me.FilterText = New DevExpress.XtraEditors.TextEdit()
        Me.NameText = New DevExpress.XtraEditors.TextEdit()
        Me.NotesText = New DevExpress.XtraEditors.TextEdit()
        Me.ParochosUserText = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneText = New DevExpress.XtraEditors.TextEdit()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.SendMyDataXmlText = New DevExpress.XtraEditors.TextEdit()
        Me.StateText = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox07 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox09 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox13 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox15 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox17 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox19 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox21 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox52 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox54 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox56 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox58 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox66 = New DevExpress.XtraEditors.TextEdit()
        Me.ItemLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.LookUpEdit30 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextBox68 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox70 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox72 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.Memo12 = New DevExpress.XtraEditors.MemoEdit()
        Me.TextEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit59 = New DevExpress.XtraEditors.TextEdit()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CheckBox30 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckBox36 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckBox38 = New DevExpress.XtraEditors.CheckEdit()
        Me.DaysBeforeEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.Memo42 = New DevExpress.XtraEditors.MemoEdit()
        Me.TextEdit63 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit65 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit79 = New DevExpress.XtraEditors.TextEdit()
        Me.ZipText = New DevExpress.XtraEditors.TextEdit()
        Me.txtUserName = New DevExpress.XtraEditors.TextEdit()
        Me.Memo76 = New DevExpress.XtraEditors.MemoEdit()
        Me.ContactLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ContactSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.PaymentCheckAmountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.VehicleNumberCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CommentsSendCheck = New DevExpress.XtraEditors.CheckEdit()
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.AccessTokenLabel, Me.AddressText, Me.RefreshTokenLabel, Me.CityText, Me.CodeText, Me.RoleLabel,
            Me.CountryText, Me.DclUrlText, Me.DefaultCodeText, Me.EmailText, Me.LookUpBox32, Me.ExtraText,
            Me.FilterText, Me.NameText, Me.NotesText, Me.ParochosUserText, Me.PhoneText, Me.SearchText,
            Me.SendMyDataXmlText, Me.StateText, Me.TextBox07, Me.TextBox09, Me.TextBox13, Me.TextBox15,
            Me.TextBox17, Me.TextBox19, Me.TextBox21, Me.TextBox52, Me.TextBox54, Me.TextBox56,
            Me.TextBox58, Me.TextBox66, Me.ItemLookUp, Me.LookUpEdit30, Me.TextBox68, Me.TextBox70,
            Me.TextBox72, Me.TextEdit18, Me.Memo12, Me.TextEdit19, Me.TextEdit21, Me.TextEdit23,
            Me.TextEdit25, Me.TextEdit59, Me.ActiveCheck, Me.TypeLookUp, Me.CheckBox30, Me.CheckBox36,
            Me.CheckBox38, Me.DaysBeforeEdit, Me.Memo42, Me.TextEdit63, Me.TextEdit65, Me.TextEdit79,
            Me.ZipText, Me.txtUserName, Me.Memo76, Me.ContactLookUp, Me.ContactSearchLookUp, Me.PaymentCheckAmountEdit,
            Me.VehicleNumberCombo, Me.CommentsSendCheck})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.BarManager1.Form = Me
    End Sub
End Class
