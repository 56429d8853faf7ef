' Runs a single entry screen that draws its defaults from an XML settings file, lets the user
' choose a department, branch and optional section through picker windows, and builds a list of
' line items for saving. LoadSettings fills the public and private fields and
' ProcessingState.SecondaryLayout. ResetForm then copies those defaults into
' ProcessingState.PrimaryLayout, which is the working record that every other method reads and
' changes. Saving runs LoadSystemDate, LoadSummary and ValidateEntry in that order. It then sends
' a batch through DataAccess2.ExecuteSqlBatch, prints, and resets the form. ServiceRegistry points
' at this instance from Load until FormClosed.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryListForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Switched on only by Alt+Shift+F10 in the KeyDown handler and passed to PrintEntry after a
    ''' save; it is never switched off while the form is open.
    ''' </summary>
    Private _specialMode As Boolean = False
    Public CategoryId As Integer
    Public CategoryWidth As Integer
    Public CategoryOrder As Integer
    Public DisplayOrder As Integer
    Public ItemName As String
    Public ItemCode As String
    Public ItemUnit As String
    Public ItemStyle As String
    Public ItemNote As String
    Public ItemAlias As String
    Public ItemTag As String
    Public ItemQuantity As Integer
    Public ItemTypeId As Integer
    Public ItemGroupId As Integer
    Public ItemRank As Integer
    Public ItemWidth As Integer
    Public ItemHeight As Integer
    Public PartnerName As String
    Public PartnerCode As String
    Public PartnerAddress As String
    Public PartnerId As String
    Public PartnerPhone As String
    Public PartnerEmail As String
    Public PartnerFax As String
    Public PartnerFlag As String
    Public ShowItemsFlag As Boolean
    Public ShowPartnerFlag As Boolean
    Public ShowNotesFlag As Boolean
    ''' <summary>
    ''' The two option values below are loaded from the settings file, but nothing else in this
    ''' class reads them.
    ''' </summary>
    Private _optionValue1 As Integer
    Private _optionValue2 As Integer
    ''' <summary>
    ''' When this is zero or less, SetupButtons creates no section button, so _sectionButton stays
    ''' Nothing.
    ''' </summary>
    Private _sectionOption As Integer
    ''' <summary>
    ''' These three flags choose, per button, between opening a PickerForm (True) and an
    ''' ItemPickerForm2 (False).
    ''' </summary>
    Private _usePickerForDepartment As Boolean
    Private _usePickerForBranch As Boolean
    Private _usePickerForSection As Boolean
    Private _layoutName As String
    ''' <summary>
    ''' When this is greater than zero, every ResetForm starts the entry with one line for this item
    ''' id.
    ''' </summary>
    Private _defaultItemId As Integer
    Private _departmentButton As SimpleButton
    Private _branchButton As SimpleButton
    Private _sectionButton As SimpleButton
    ''' <summary>
    ''' Scratch string shared by several methods; each one overwrites it before use, so it carries
    ''' no state between calls.
    ''' </summary>
    Private _sql As String
    ''' <summary>
    ''' Extra commands for one save batch; SaveEntry clears it and refills it on every call.
    ''' </summary>
    Private _commands As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' Id returned by the last successful save; it is passed to PrintEntry.
    ''' </summary>
    Private _savedId As Integer
    ''' <summary>
    ''' Counts successful saves for the life of this form; it is public so other code can read it.
    ''' </summary>
    Public _saveCount As Integer = 0

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Unregisters the form so ServiceRegistry stops pointing at a closed instance; any failure is
    ''' swallowed because the form is closing anyway.
    ''' </summary>
    Private Sub EntryListForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ServiceRegistry.SetEntryListForm(Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Load order matters: register the form, check permission 216, then SetupButtons (which loads
    ''' settings and creates the panel buttons), then ResetForm (which needs those buttons). The
    ''' Finally block translates the form even when loading failed.
    ''' </summary>
    Private Sub EntryListForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetEntryListForm(Me)
            ' When feature 216 is denied, the splash screen is closed before the message box so
            ' the message is not hidden behind it.
            If MainMenuHelper.IsFeatureAllowed(216, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(216) & "เข้าหน้าจอนี้" & AppHelper.AppInfo, TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            SetupButtons()
            ResetForm()
        Catch ex As System.Exception
            XtraMessageBox.Show("ERROR in : Load Start" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' LoadSettings must run first, because every AddButton call below uses the category, item and
    ''' style fields read from the settings file.
    ''' </summary>
    Private Sub SetupButtons()
        Try
            LoadSettings()
            ProcessingState.AddButton(Me.ListPanel, TranslationModule.Translate("บันทึกช่วยจำ"), "Note_0", CategoryId, CategoryWidth, CategoryOrder, New System.EventHandler(AddressOf DepartmentButton_Click), ShowItemsFlag, ItemName, ItemCode, ItemUnit, ItemNote, CInt(ItemStyle), Nothing)
            ' Each button is fetched back by the tag string it was created with, so the tags in
            ' AddButton and FindButtonByTag must stay identical.
            _departmentButton = ProcessingState.FindButtonByTag(Me.ListPanel, "Note_0")
            ProcessingState.AddButton(Me.ListPanel, TranslationModule.Translate("ประวัติการความตืดต่อ/ล่าสุด"), "Hist_Opt_0", CategoryId, CategoryWidth, CategoryOrder, New System.EventHandler(AddressOf BranchButton_Click), ShowItemsFlag, ItemName, ItemCode, ItemUnit, ItemAlias, CInt(ItemStyle), Nothing)
            _branchButton = ProcessingState.FindButtonByTag(Me.ListPanel, "Hist_Opt_0")
            ' The section button is optional. Code that uses _sectionButton must allow for it
            ' being Nothing.
            If _sectionOption > 0 Then
                ProcessingState.AddButton(Me.ListPanel, TranslationModule.Translate("ไฟล์งาน"), "File_Opt_0", CategoryId, CategoryWidth, CategoryOrder, New System.EventHandler(AddressOf SectionButton_Click), ShowItemsFlag, ItemName, ItemCode, ItemUnit, ItemTag, CInt(ItemStyle), Nothing)
                _sectionButton = ProcessingState.FindButtonByTag(Me.ListPanel, "File_Opt_0")
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("ตั้งค่าการแสดงผล" & vbNewLine & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the settings file whose path is stored under "ahs" in DataAccess.SettingsKey. Each
    ''' element is read inside its own Try, so a missing element or a bad number leaves that field
    ''' at its earlier value. The remaining elements still load.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            Dim filename As String = CStr(DataAccess.SettingsKey.GetValue("ahs", String.Empty))
            ' When the stored path no longer exists, the user is asked to pick a file. Cancelling
            ' that dialog is expected to give an empty string, which skips all loading below.
            If IO.File.Exists(filename) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("ไม่พบไฟล์ {0} จะทำการกำหนดค่าใหม่"), filename), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                filename = AppHelper.ShowOpenFileDialog("Config.xml", String.Empty)
            End If
            If filename.Length > 0 Then
                Dim RootEL As System.Xml.Linq.XElement = System.Xml.Linq.XDocument.Load(filename).Root

                ' Position and size are optional; when either element is missing, the designer's
                ' values stay in place.
                Try : Me.Location = New System.Drawing.Point(Integer.Parse(RootEL.Element("ahl").Value), Integer.Parse(RootEL.Element("ahj").Value)) : Catch : End Try

                Try : Me.Size = New System.Drawing.Point(Integer.Parse(RootEL.Element("HWGT1").Value), Integer.Parse(RootEL.Element("HWGT2").Value)) : Catch : End Try

                Try : ProcessingState.SecondaryLayout.BranchId = AppHelper.ParseIntOrDefault(RootEL.Element("ahr").Value) : Catch : End Try
                ' A branch id of 0 (missing or unparsable) is treated as fatal: the form is asked
                ' to close. Otherwise the branch name is looked up by id.
                If ProcessingState.SecondaryLayout.BranchId = 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่พบข้อมูลสาขา ในคอมพิวเตอร์นี้ "), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Else
                    ProcessingState.SecondaryLayout.BranchName = DataAccess2.ExecuteScalarString("iBCode= " & CStr(ProcessingState.SecondaryLayout.BranchId))
                End If

                Try : ProcessingState.SecondaryLayout.DepartmentId = AppHelper.ParseIntOrDefault(RootEL.Element("CCRt1").Value) : Catch : End Try
                If ProcessingState.SecondaryLayout.DepartmentId = 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143058964)), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Else
                    ' When DataAccess.IsDirty is true, the department id is compared as a quoted
                    ' string; otherwise it is compared as a bare number.
                    If DataAccess.IsDirty Then
                        _sql = "cRef= '" & CStr(ProcessingState.SecondaryLayout.DepartmentId) & "'"
                    Else
                        _sql = "cRef= " & CStr(ProcessingState.SecondaryLayout.DepartmentId)
                    End If

                    ProcessingState.SecondaryLayout.DepartmentName = DataAccess2.ExecuteScalarString(_sql)
                End If

                ' The section is optional: an id of 0 gives an empty name and no lookup.
                Try : ProcessingState.SecondaryLayout.SectionId = AppHelper.ParseIntOrDefault(RootEL.Element("CCLt1").Value) : Catch : End Try

                If ProcessingState.SecondaryLayout.SectionId = 0 Then
                    ProcessingState.SecondaryLayout.SectionName = String.Empty
                Else
                    ProcessingState.SecondaryLayout.SectionName = DataAccess2.ExecuteScalarString("iId= " & CStr(ProcessingState.SecondaryLayout.SectionId))
                End If

                Try : _defaultItemId = AppHelper.ParseIntOrDefault(RootEL.Element("as").Value) : Catch : End Try

                Try : Me.LeftSplitter.SplitterPosition = Integer.Parse(RootEL.Element("ij").Value) : Catch : End Try
                Try : Me.RightSplitter.SplitterPosition = Integer.Parse(RootEL.Element("ic").Value) : Catch : End Try

                Try : CategoryWidth = Integer.Parse(RootEL.Element("aab").Value) : Catch : End Try
                Try : CategoryOrder = Integer.Parse(RootEL.Element("of").Value) : Catch : End Try
                Try : CategoryId = Integer.Parse(RootEL.Element("ok").Value) : Catch : End Try

                Try : ItemCode = RootEL.Element("WCol9").Value : Catch : End Try
                Try : ItemName = RootEL.Element("MCol9").Value : Catch : End Try
                Try : ItemUnit = RootEL.Element("WCol8").Value : Catch : End Try
                Try : ShowItemsFlag = Boolean.Parse(RootEL.Element("StoShwTitl").Value) : Catch : End Try

                ' ItemStyle, PartnerId and PartnerFlag are stored as strings and converted with
                ' CInt wherever they are used.
                Try : ItemStyle = CStr(AppHelper.ParseIntOrNull(RootEL.Element(CallerVerifier.GetString2(-1142986481)).Value)) : Catch : End Try
                Try : ItemTypeId = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142986473)).Value) : Catch : End Try
                Try : ItemGroupId = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142986011)).Value) : Catch : End Try
                Try : ItemQuantity = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1143057699)).Value) : Catch : End Try
                Try : PartnerCode = RootEL.Element(CallerVerifier.GetString2(-1142986038)).Value : Catch : End Try
                Try : PartnerName = RootEL.Element(CallerVerifier.GetString2(-1142986020)).Value : Catch : End Try
                Try : PartnerAddress = RootEL.Element(CallerVerifier.GetString2(-1142986074)).Value : Catch : End Try
                Try : ShowPartnerFlag = Boolean.Parse(RootEL.Element(CallerVerifier.GetString2(-1142986097)).Value) : Catch : End Try
                Try : PartnerId = CStr(AppHelper.ParseIntOrNull(RootEL.Element(CallerVerifier.GetString2(-1142986082)).Value)) : Catch : End Try
                Try : ItemWidth = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142986140)).Value) : Catch : End Try
                Try : ItemHeight = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142986164)).Value) : Catch : End Try
                Try : ItemRank = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142986197)).Value) : Catch : End Try
                Try : PartnerPhone = RootEL.Element(CallerVerifier.GetString2(-1142986192)).Value : Catch : End Try
                Try : PartnerEmail = RootEL.Element(CallerVerifier.GetString2(-1142986212)).Value : Catch : End Try
                Try : PartnerFax = RootEL.Element(CallerVerifier.GetString2(-1142985736)).Value : Catch : End Try
                Try : ShowNotesFlag = Boolean.Parse(RootEL.Element(CallerVerifier.GetString2(-1142985765)).Value) : Catch : End Try
                Try : PartnerFlag = CStr(AppHelper.ParseIntOrNull(RootEL.Element(CallerVerifier.GetString2(-1142985812)).Value)) : Catch : End Try
                Try : _optionValue1 = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142985844)).Value) : Catch : End Try
                Try : _optionValue2 = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142985878)).Value) : Catch : End Try
                Try : ItemNote = RootEL.Element(CallerVerifier.GetString2(-1142985860)).Value : Catch : End Try
                Try : ItemAlias = RootEL.Element(CallerVerifier.GetString2(-1142985895)).Value : Catch : End Try
                Try : _usePickerForDepartment = Boolean.Parse(RootEL.Element(CallerVerifier.GetString2(-1142985950)).Value) : Catch : End Try
                Try : _usePickerForBranch = Boolean.Parse(RootEL.Element(CallerVerifier.GetString2(-1142985976)).Value) : Catch : End Try
                Try : _sectionOption = Integer.Parse(RootEL.Element(CallerVerifier.GetString2(-1142985966)).Value) : Catch : End Try
                Try : ItemTag = RootEL.Element(CallerVerifier.GetString2(-1142985500)).Value : Catch : End Try
                Try : _usePickerForSection = Boolean.Parse(RootEL.Element(CallerVerifier.GetString2(-1142985523)).Value) : Catch : End Try

            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("ไม่สามารถ เรียกใช้ไฟล์ กำหนดค่า ได้" & vbNewLine & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Writes only the current size, position and both splitter positions back into a settings file
    ''' the user chooses; all other elements are left as they were.
    ''' </summary>
    Private Sub SaveLayout()
        Try
            ' Only Yes continues. No is the default button, and No and Cancel both do nothing.
            If XtraMessageBox.Show(TranslationModule.Translate("คุณต้องการ บันทึกค่า ขนาดหน้าจอ นี้ใช่หรือไม่"), TranslationModule.Translate("หน้าจอ ทะเบียนลูกค้า/ผู้ติดต่อ"), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Dim filename As String = AppHelper.ShowOpenFileDialog("Config.xml", CStr(DataAccess.SettingsKey.GetValue("ahs", String.Empty)))
                If filename.Length > 0 Then
                    Dim RootEL As System.Xml.Linq.XElement = System.Xml.Linq.XDocument.Load(filename).Root
                    ' Each element must already exist. If one is missing, the exception jumps to
                    ' the Catch before Save, so no partial change is written.
                    RootEL.Element("HWGT1").Value = CStr(Me.Size.Width)
                    RootEL.Element("HWGT2").Value = CStr(Me.Size.Height)
                    RootEL.Element("ahl").Value = CStr(Me.Location.X)
                    RootEL.Element("ahj").Value = CStr(Me.Location.Y)
                    RootEL.Element("ij").Value = CStr(Me.LeftSplitter.SplitterPosition)
                    RootEL.Element("ic").Value = CStr(Me.RightSplitter.SplitterPosition)
                    RootEL.Save(filename)

                    GridHelper.ShowWarningNotice(TranslationModule.Translate("บันทึกการตั้งค่า ขนาดหน้าจอ เรียบร้อย"))
                End If
            End If
        Catch ex As System.Exception
            XtraMessageBox.Show(" บันทึก ค่าขนาดหน้าจอ ล้มเหลว" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a fresh entry. It clears the notes and total, then copies branch, department and
    ''' section from SecondaryLayout (the loaded defaults) into PrimaryLayout (the working entry).
    ''' It then empties the line list and its panel. The Finally block always refreshes the
    ''' department button, the opening and closing balances and the status text, even after an
    ''' error.
    ''' </summary>
    Public Sub ResetForm()
        Dim item As ProcessingState.LineItem
        Dim lineName As String
        Try
            Me.NotesMemo.Text = String.Empty
            Me.AmountEdit.EditValue = 0.0R
            Me.ResultEdit.Text = "ไม่มี ส่วนลด "
            ProcessingState.PrimaryLayout.SavedId = 0
            ProcessingState.PrimaryLayout.EntryDate = Today.Date
            ProcessingState.PrimaryLayout.BranchId = ProcessingState.SecondaryLayout.BranchId
            ProcessingState.PrimaryLayout.BranchName = ProcessingState.SecondaryLayout.BranchName
            ' Button text and tag are refreshed only for an id above zero, so a missing branch
            ' leaves the button's original caption.
            If ProcessingState.PrimaryLayout.BranchId > 0 Then
                _branchButton.Tag = ProcessingState.PrimaryLayout.BranchId
                _branchButton.Text = ProcessingState.PrimaryLayout.BranchName
            End If
            ProcessingState.PrimaryLayout.DepartmentId = ProcessingState.SecondaryLayout.DepartmentId
            ProcessingState.PrimaryLayout.DepartmentName = ProcessingState.SecondaryLayout.DepartmentName
            If ProcessingState.PrimaryLayout.DepartmentId > 0 Then
                _departmentButton.Tag = ProcessingState.PrimaryLayout.DepartmentId
                _departmentButton.Text = ProcessingState.PrimaryLayout.DepartmentName
            End If
            ProcessingState.PrimaryLayout.SectionId = ProcessingState.SecondaryLayout.SectionId
            ProcessingState.PrimaryLayout.SectionName = ProcessingState.SecondaryLayout.SectionName
            ' The Nothing check covers the case where SetupButtons never created the section
            ' button.
            If ProcessingState.PrimaryLayout.SectionId > 0 AndAlso _sectionButton IsNot Nothing Then
                _sectionButton.Tag = ProcessingState.PrimaryLayout.SectionId
                _sectionButton.Text = ProcessingState.PrimaryLayout.SectionName
            End If
            ProcessingState.PrimaryLayout.DocumentPrefix = String.Empty
            ProcessingState.PrimaryLayout.DocumentNumber = 0
            ProcessingState.PrimaryLayout.EntryTime = String.Empty
            ProcessingState.PrimaryLayout.Notes = String.Empty
            ' Lines is created on first use and cleared afterwards, so other code holding the list
            ' keeps the same instance.
            If ProcessingState.PrimaryLayout.Lines Is Nothing Then
                ProcessingState.PrimaryLayout.Lines = New List(Of ProcessingState.LineItem)()
            Else
                ProcessingState.PrimaryLayout.Lines.Clear()
            End If
            ' Clearing the panel together with Lines keeps the rule that button i in EntryPanel
            ' belongs to line i in Lines.
            Me.EntryPanel.Controls.Clear()
            If _defaultItemId > 0 Then
                item = CreateLineItem(_defaultItemId)
                ProcessingState.PrimaryLayout.Lines.Add(item)
                lineName = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144940324) & CStr(item.ItemId))
                ' The default line is index 0, so its button tag is "0". LineItemButton_Click
                ' later parses that tag back into the line index.
                ProcessingState.AddButton(Me.EntryPanel, lineName & CallerVerifier.GetString2(-1142985543), CStr(0), ItemRank, ItemWidth, ItemHeight, New System.EventHandler(AddressOf LineItemButton_Click), ShowNotesFlag, PartnerPhone, PartnerEmail, PartnerFax, String.Empty, CInt(PartnerFlag), Nothing)
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("ล้างค่าจุดเตือนจำ" & vbNewLine & ex.Message.ToString, 10000)
        Finally
            RefreshTotalLabel()
            LoadOpeningBalance()
            ShowSummaryText()
        End Try
    End Sub

    ''' <summary>
    ''' Closing is opening plus amount; for example, opening 1000 and amount 250 give 1250. Any
    ''' conversion error leaves the closing value unchanged.
    ''' </summary>
    Public Sub UpdateClosingBalance()
        Try
            Me.ClosingEdit.EditValue = Me.OpeningEdit.EditValue + Me.AmountEdit.EditValue
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the opening figure for the current branch into OpeningEdit, then always recomputes
    ''' the closing value in the Finally block.
    ''' </summary>
    Public Sub LoadOpeningBalance()
        Try
            If ProcessingState.PrimaryLayout.BranchId > 0 Then
                _branchButton.Tag = ProcessingState.PrimaryLayout.BranchId
                _branchButton.Text = ProcessingState.PrimaryLayout.BranchName
            End If
            ' The query text is stored in DataAccess.ControlTypeName and built from the current
            ' PrimaryLayout.BranchId.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142985599), "0.00") & CallerVerifier.GetString2(-1142985584) & CStr(ProcessingState.PrimaryLayout.BranchId) & CallerVerifier.GetString2(-1144100262)
            ' When DataAccess.IsDirty is true, the query runs through SqlClient on
            ' DataAccess.ConnectionString; otherwise it runs through OleDb on
            ' DataAccess2.ConnectionString. In both cases, when no row comes back, OpeningEdit
            ' keeps its earlier value.
            If DataAccess.IsDirty Then
                Dim reader As System.Data.SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    reader.Read()
                    Me.OpeningEdit.EditValue = reader(CallerVerifier.GetString2(-1144489327))
                End If
                reader.Close()
            Else
                Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    oleReader.Read()
                    Me.OpeningEdit.EditValue = oleReader(CallerVerifier.GetString2(-1144489327))
                End If
                oleReader.Close()
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142985664) & ex.Message.ToString, 10000)
        Finally
            UpdateClosingBalance()
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this only writes the current department id and name onto the department
    ''' button's Tag and Text.
    ''' </summary>
    Public Sub RefreshTotalLabel()
        Try
            If ProcessingState.PrimaryLayout.DepartmentId > 0 Then
                _departmentButton.Tag = ProcessingState.PrimaryLayout.DepartmentId
                _departmentButton.Text = ProcessingState.PrimaryLayout.DepartmentName
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142985635) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the section onto its button. If the button was never created, the resulting exception
    ''' is caught and shown as a timed alert.
    ''' </summary>
    Public Sub RefreshNameLabel()
        Try
            If ProcessingState.PrimaryLayout.SectionId > 0 Then
                _sectionButton.Tag = ProcessingState.PrimaryLayout.SectionId
                _sectionButton.Text = ProcessingState.PrimaryLayout.SectionName
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144185074) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Shows department, branch and section names in one line, joined by the same separator string.
    ''' </summary>
    Public Sub ShowSummaryText()
        Try
            Me.StatusEdit.Text = ProcessingState.PrimaryLayout.DepartmentName & CallerVerifier.GetString2(-1144120496) & ProcessingState.PrimaryLayout.BranchName & CallerVerifier.GetString2(-1144120496) & ProcessingState.PrimaryLayout.SectionName
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142985686) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picker for the department button and hands it the clicked button. The trailing 1
    ''' tells the picker which of the three buttons it serves.
    ''' </summary>
    Private Sub DepartmentButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _usePickerForDepartment Then
                ' A new PickerForm is created only when FormLauncher.ActivateOwnedForm returns
                ' False.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261128)) = False Then

                    _sql = "New_ifCustHstry_Frm"
                    Dim _ACommand As PickerForm = New PickerForm(_sql, "ประวัติการความตืดต่อ/ล่าสุด", 500, 500, "Pos_of_WIndows_ifCustHstry_Frm", String.Empty, True, True, True, DirectCast(sender, DevExpress.XtraEditors.SimpleButton), " < ออกจาก > ", "จดหมายเหตุของ ลูกค้า/ผู้ติดต่อ ", 1)
                    Me.AddOwnedForm(_ACommand)
                    _ACommand.Show()
                End If
            Else

                Dim _Form As ItemPickerForm2
                Dim IcoNameS As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
                ' The view name passed to ItemPickerForm2 depends on DataAccess.IsDirty, matching
                ' the two database paths used elsewhere.
                If DataAccess.IsDirty Then
                    _sql = "New_ifCustHstry_panel_Frm"
                Else
                    _sql = "New_ifEntHstry_Frm"
                End If
                _Form = New ItemPickerForm2(Nothing, String.Empty, TranslationModule.Translate("ประวัติการความตืดต่อ/ล่าสุด"), _sql, CategoryId, ItemTypeId, ItemGroupId, ShowPartnerFlag, PartnerName, PartnerCode, PartnerAddress, String.Empty, CInt(PartnerId), IcoNameS, String.Empty, 1)

                Me.AddOwnedForm(_Form)
                _Form.Show()
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("ปฏิเสธ !!! ไม่มีสิทธิ์ ทะเบียนลูกค้า ผู้ติดต่อ" & vbNewLine & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Works like DepartmentButton_Click with picker code 2. Both branches use the same view
    ''' string, built around DataAccess.AppDataFolderName.
    ''' </summary>
    Private Sub BranchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _usePickerForBranch Then
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261128)) = False Then

                    _sql = "New_ifCustInvo_Frm_" & DataAccess.AppDataFolderName & "New_ifImg1_Frm"
                    Dim _ACommand As PickerForm = New PickerForm(_sql, TranslationModule.Translate("การซื้อขาย"), 840, 500, "Pos_of_WIndows_ifCustInvo_Frm", String.Empty, True, True, True, DirectCast(sender, DevExpress.XtraEditors.SimpleButton), " < ออกจาก > ", "การซื้อขาย ลูกค้า/ผู้ติดต่อ ", 2)
                    Me.AddOwnedForm(_ACommand)
                    _ACommand.Show()
                End If
            Else

                Dim _Form As ItemPickerForm2
                Dim IcoNameS As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
                _sql = "New_ifCustInvo_Frm_" & DataAccess.AppDataFolderName & "New_ifImg1_Frm"
                _Form = New ItemPickerForm2(Nothing, String.Empty, TranslationModule.Translate("การซื้อขาย"), _sql, CategoryId, ItemTypeId, ItemGroupId, ShowPartnerFlag, PartnerName, PartnerCode, PartnerAddress, String.Empty, CInt(PartnerId), IcoNameS, String.Empty, 2)

                Me.AddOwnedForm(_Form)
                _Form.Show()
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("ปฏิเสธ !!! ไม่มีสิทธิ์ ทะเบียนลูกค้า ผู้ติดต่อ" & vbNewLine & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Works like DepartmentButton_Click with picker code 3. The view string ends with
    ''' DataAccess.ExportFolderName.
    ''' </summary>
    Private Sub SectionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _usePickerForSection Then
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261128)) = False Then

                    _sql = "New_aiCpuSwtchParty_Frm" & DataAccess.ExportFolderName
                    Dim _ACommand As PickerForm = New PickerForm(_sql, TranslationModule.Translate("บัญชีผู้ใช้ ในระบบ"), 500, 500, "Pos_of_WIndows_aiCpuSwtchParty_Frm", String.Empty, True, True, True, DirectCast(sender, DevExpress.XtraEditors.SimpleButton), " < ออกจาก > ", "ไฟล์งาน", 3)
                    Me.AddOwnedForm(_ACommand)
                    _ACommand.Show()
                End If
            Else

                Dim _Form As ItemPickerForm2
                Dim IcoNameS As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
                _sql = "New_aiCpuSwtchParty_Frm" & DataAccess.ExportFolderName
                _Form = New ItemPickerForm2(Nothing, String.Empty, TranslationModule.Translate("บัญชีผู้ใช้ ในระบบ"), _sql, CategoryId, ItemTypeId, ItemGroupId, ShowPartnerFlag, PartnerName, PartnerCode, PartnerAddress, String.Empty, CInt(PartnerId), IcoNameS, String.Empty, 3)

                Me.AddOwnedForm(_Form)
                _Form.Show()

            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("ปฏิเสธ !!! ไม่มีสิทธิ์ ระบบบัญชีผู้ใช้งาน" & vbNewLine & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the line editor for a clicked line button; the button's Tag must parse as an integer
    ''' line index.
    ''' </summary>
    Private Sub LineItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim _SimpleButton As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
            ' Passing the button itself lets the editor work with the same control that shows the
            ' line.
            Dim _EditForm As ItemEditForm4 = New ItemEditForm4("Contac", _SimpleButton, Integer.Parse(CStr(_SimpleButton.Tag)), 1)
            AddOwnedForm(_EditForm)
            _EditForm.Show()
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142984169) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Alt+Shift+F10 switches on special mode and changes the title, F8 offers to save the layout,
    ''' and F9 shows the feature number. Other keys are ignored.
    ''' </summary>
    Private Sub EntryListForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                Me.Text = CallerVerifier.GetString2(-1142983700)
                _specialMode = True
            ElseIf e.KeyCode = Keys.F8 Then
                SaveLayout()
            ElseIf e.KeyCode = Keys.F9 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(216), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch
        End Try
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub NotesMemo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesMemo.DoubleClick
        Try
            ShowKeyboard(Me.NotesMemo, Me.NotesMemo.Text, 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal on-screen keyboard bound to the given edit and its current text. It is
    ''' owned by this form so it follows this window.
    ''' </summary>
    Private Sub ShowKeyboard(ByVal _TextEdit As DevExpress.XtraEditors.TextEdit, ByVal DefaultText As String, ByVal mode As Integer)
        Try
            Dim newfrm As VirtualKeyboardForm = New VirtualKeyboardForm(_TextEdit, DefaultText, False, Nothing, False, True, False, mode, False, Nothing)
            AddOwnedForm(newfrm)
            newfrm.Show()
        Catch ex As System.Exception
            XtraMessageBox.Show(") เรียก คำนวณหาวันที่ เรียบร้อย และ เชื่อม เรียกใช้ไฟล์งาน ให้ .กับฝ่ายทะเบียน และ ร้านค้า" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' OK does not save; it only starts a fresh entry through ResetForm.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ResetForm()
    End Sub

    ''' <summary>
    ''' Stamps the entry with the current date and time, then reloads the document prefix and next
    ''' number. SaveEntry relies on this to set DocumentNumber before ValidateEntry checks it.
    ''' </summary>
    Public Sub LoadSystemDate()
        Try
            ProcessingState.PrimaryLayout.EntryDate = CDate(AppHelper.GetTodayShortDate())
            ProcessingState.PrimaryLayout.EntryTime = AppHelper.GetTimeOfDayText()
            LoadSummary(False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resets prefix and number, then, for a department above zero, reads the department's code and
    ''' last number. With no department both stay empty and zero, and ValidateEntry then rejects the
    ''' save. The loadDefault argument is not used.
    ''' </summary>
    Public Sub LoadSummary(ByVal loadDefault As Boolean)
        Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
        Dim oleReader As OleDb.OleDbDataReader = Nothing
        Try
            ProcessingState.PrimaryLayout.DocumentPrefix = String.Empty
            ProcessingState.PrimaryLayout.DocumentNumber = 0
            If ProcessingState.PrimaryLayout.DepartmentId > 0 Then
                _sql = "หน่วยนับ 1" & DataAccess.BuildQualifiedPath("0000_0000_0000", "000") & "PrdUntNo=" & CStr(ProcessingState.PrimaryLayout.DepartmentId) & CallerVerifier.GetString2(-1144100262)
                If DataAccess.IsDirty Then
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _sql, True)
                    If reader.HasRows Then
                        reader.Read()
                        ProcessingState.PrimaryLayout.DocumentPrefix = CStr(reader("iUntCod"))
                        ' The next document number is the stored value plus one; a stored 41 gives
                        ' 42.
                        ProcessingState.PrimaryLayout.DocumentNumber = CInt(reader("iUntDcmlPnt1") + 1)
                    Else
                        reader.Close()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142983817)), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Exit Sub still runs the Finally block, which closes any reader that is
                        ' not Nothing.
                        Exit Sub
                    End If
                Else
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _sql, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        ProcessingState.PrimaryLayout.DocumentPrefix = CStr(oleReader("iUntCod"))
                        ProcessingState.PrimaryLayout.DocumentNumber = CInt(oleReader("iUntDcmlPnt1") + 1)
                    Else
                        oleReader.Close()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142983817)), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("เรียกใช้ หน่วยนับ เพื่อ แสดงใน ตะะกร้า ไม่สำเร็จ" & vbNewLine & ex.Message.ToString, 10000)
        Finally
            If reader IsNot Nothing Then reader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks in a fixed order and stops at the first failure, showing one message: branch,
    ''' department, document number, then at least one line. Any exception counts as not valid.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            If ProcessingState.PrimaryLayout.BranchId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("โปรดเลือก รหัสสินค้า / บริการ ม่าน/กระจก"), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If ProcessingState.PrimaryLayout.DepartmentId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("โปรดเลือก ดูประวัติ ของลูกค้ารายนี้ ( ฐานข้อมูลลูกค้ารายนี้ )"), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If ProcessingState.PrimaryLayout.DocumentNumber = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("โปรดระบุ วัน เวลา ที่ใบกำกับเลขที่นี้ ถูกทำรายการ"), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If ProcessingState.PrimaryLayout.Lines.Count = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("โปกกรอก การขายสินค้า ที่ลูกค้าเลือกซื้อ สินค้า แล้ว"), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The button is disabled while the window opens and re-enabled in Finally. Because Show does
    ''' not block, it is enabled again as soon as the window appears.
    ''' </summary>
    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        Try
            Me.NewButton.Enabled = False

            OpenNewConfiguration()
        Catch ex As System.Exception
        Finally
            Me.NewButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Opens ConfigurationEditForm in new mode with id 0.
    ''' </summary>
    Private Sub OpenNewConfiguration()
        Try
            Dim _ACommand As ConfigurationEditForm = New ConfigurationEditForm(True, 0, False, Nothing, True, False)
            AddOwnedForm(_ACommand)
            _ACommand.Show()
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        Try
            Me.EditButton.Enabled = False

            OpenConfiguration()
        Catch ex As System.Exception
        Finally
            Me.EditButton.Enabled = True
        End Try
    End Sub

    Private Sub OpenConfiguration()
        Try
            ' Opens ConfigurationEditForm in edit mode for the current PrimaryLayout.BranchId.
            Dim _ACommand As ConfigurationEditForm = New ConfigurationEditForm(False, ProcessingState.PrimaryLayout.BranchId, False, Nothing, True, False)
            AddOwnedForm(_ACommand)
            _ACommand.Show()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole save: reject a negative amount, save, print the saved id, then start a fresh
    ''' entry. The Finally block re-enables the button on every path, including the early Exit Sub.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Try
            Me.SaveButton.Enabled = False

            Try
                If Me.AmountEdit.EditValue < 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("การ เลือกรหัส ลูกค้าผิดพลาด : ") & CallerVerifier.GetString2(-1144118488) & Me.AmountEdit.Text, TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Printing and reset happen only after SaveEntry returns True, so a failed save
                ' keeps the entry on screen for correction.
                If SaveEntry() Then
                    ReportContext.PrintState.PrintEntry(Me, _savedId, _specialMode, True, True, True, True)
                    ResetForm()
                End If
            Catch ex As System.Exception
                GridHelper.ShowTimedAlert("เกิดข้อผิดพลาด" & vbNewLine & ex.Message.ToString, 10000)
            End Try
        Catch
        Finally
            Me.SaveButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Adds each line's UnitPrice once, without multiplying by Quantity; for example, prices 100
    ''' and 50 give 150. With no list, the total stays 0.
    ''' </summary>
    Public Sub RecalculateTotal()
        Try
            Me.AmountEdit.EditValue = 0.0R
            Me.ResultEdit.Text = "0.00"

            If ProcessingState.PrimaryLayout.Lines Is Nothing Then Exit Sub

            Dim total As Decimal = 0
            For index As Integer = 0 To ProcessingState.PrimaryLayout.Lines.Count - 1
                total += ProcessingState.PrimaryLayout.Lines(index).UnitPrice
            Next
            Me.AmountEdit.EditValue = total

            Me.ResultEdit.Text = CStr(Me.AmountEdit.EditValue)
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("ปหาใน การ รวม ยอดคงเหลือ" & vbNewLine & ex.Message.ToString, 10000)
        Finally
            ' Here closing is opening minus amount; for example, 1000 and 150 give 850. This runs
            ' in Finally, so it is computed even when summing failed.
            Me.ClosingEdit.EditValue = Me.OpeningEdit.EditValue - Me.AmountEdit.EditValue
        End Try
    End Sub

    ''' <summary>
    ''' Builds and sends one save batch. The header SQL holds department, branch, section, document
    ''' prefix and number, date, time and notes. Commands follow for each usable line, a closing
    ''' command, and two id commands. Returns True only when ExecuteSqlBatch gives an id above zero.
    ''' </summary>
    Private Function SaveEntry() As Boolean
        Dim sql As String
        Dim lineText As String
        Dim item As ProcessingState.LineItem

        ' This check sits outside the Try, so any exception from it reaches SaveButton_Click's
        ' handler.
        If DataAccess2.CheckNotLocked() = False Then Return False

        Try
            ' When MainMenuHelper.SentinelValue is 657893, ProcessingState.IsLimitReached decides
            ' whether saving is allowed; otherwise FormLauncher.CodeChars(6) is checked against
            ' "0.00".
            If MainMenuHelper.SentinelValue = 657893 Then
                If ProcessingState.IsLimitReached() Then
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่มิสิทธิ์ ให้ ออก ใบกำกับหนี้ ในระบบ"), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            ElseIf CStr(FormLauncher.CodeChars(6)) = "0.00" Then
                XtraMessageBox.Show(TranslationModule.Translate("ไม่มิสิทธิ์ ให้ ออก ใบกำกับหนี้ ในระบบ"), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' This must come before ValidateEntry, because it refreshes the date, time and
            ' DocumentNumber that validation and the header use.
            LoadSystemDate()

            If ValidateEntry() = False Then Return False

            _commands.Clear()

            sql = "Scan"
            sql += CallerVerifier.GetString2(-1144495455)
            sql = sql & ProcessingState.PrimaryLayout.DepartmentId.ToString() & CallerVerifier.GetString2(-1144066343) & ProcessingState.PrimaryLayout.BranchId.ToString() & CallerVerifier.GetString2(-1144066343)
            ' When there is no section, "0,0" is written in its place, so the header keeps the
            ' same number of values.
            If ProcessingState.PrimaryLayout.SectionId > 0 Then
                sql += ProcessingState.PrimaryLayout.SectionId.ToString()
            Else
                sql += "0,0"
            End If
            sql = sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ProcessingState.PrimaryLayout.DocumentPrefix) & CallerVerifier.GetString2(-1144016215) & CStr(ProcessingState.PrimaryLayout.DocumentNumber) & CallerVerifier.GetString2(-1144066343) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(CStr(ProcessingState.PrimaryLayout.EntryDate)) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ProcessingState.PrimaryLayout.EntryTime) & CallerVerifier.GetString2(-1144016215)
            sql += ProcessingState.FormatText(ProcessingState.PrimaryLayout.Notes)
            ' Drops the last character added by FormatText before appending the closing text.
            sql = sql.Substring(0, sql.Length - 1) & CallerVerifier.GetString2(-1144100262)

            For index As Integer = 0 To ProcessingState.PrimaryLayout.Lines.Count - 1
                item = ProcessingState.PrimaryLayout.Lines(index)
                ' Lines with a zero price or zero item id are skipped silently, so a saved
                ' document can hold fewer lines than the panel shows.
                If item.UnitPrice > 0D And item.ItemId > 0 Then
                    lineText = "Scan"
                    ' An empty quantity or description is written as "0,0"; text values are quoted
                    ' after EscapeQuotes.
                    lineText += CallerVerifier.GetString2(-1142983232) & CStr(item.ItemId) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(item.UnitPrice)) & CallerVerifier.GetString2(-1144066343) & IIf(item.Quantity > 0, item.Quantity, "0,0") & CallerVerifier.GetString2(-1144066343) & IIf(item.Description.Length > 0, "'" & AppHelper.EscapeQuotes(item.Description) & "'", "0,0") & CallerVerifier.GetString2(-1144066343)
                    If item.Remark.Length > 0 Then
                        lineText = lineText & "'" & AppHelper.EscapeQuotes(item.Remark) & "'"
                    Else
                        lineText += "0,0"
                    End If
                    lineText += CallerVerifier.GetString2(-1144100262)

                    _commands.Add(lineText)
                End If
            Next

            ' Added after all line commands, so it runs after them in the batch; it carries the
            ' document number and department id.
            lineText = CallerVerifier.GetString2(-1142983255) & ProcessingState.PrimaryLayout.DocumentNumber.ToString() & CallerVerifier.GetString2(-1144354543) & ProcessingState.PrimaryLayout.DepartmentId.ToString() & CallerVerifier.GetString2(-1144100262)

            _commands.Add(lineText)

            ' The two trailing id commands differ between the IsDirty database path and the other
            ' one.
            If DataAccess.IsDirty Then
                _commands.Add("'U|Manage_flt=siType=|3|AddNew|True|0|Stamp|'")
                _commands.Add("'U|iMasId|996675185|0|Stamp|True|0|Disable|True|Stamp'")
            Else
                _commands.Add("'UNextValueInDB|iMasId'")
                _commands.Add("'UNextValueInDB|cBarcod'")
            End If

            ' A result above zero is the saved record's id; zero or less means the save failed.
            _savedId = DataAccess2.ExecuteSqlBatch(Me, sql, True, _commands, 0, Nothing, String.Empty, Nothing, True)
            If _savedId > 0 Then
                ProcessingState.PrimaryLayout.SavedId = _savedId
                _saveCount += 1

                GridHelper.ShowWarningNotice(String.Empty)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("ปฏิเสธ ไม่สามารถ บันทึก ข้อมูล การซื้อขาย ได้"), TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True
        Catch ex As System.Exception
            XtraMessageBox.Show("บันทึก ข้อมูล การขาย" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("ตรวจสอบสิทธิ์"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Appends an empty line, adds its button tagged with the new index, and opens the editor on
    ''' it. For example, with two existing lines, the new line is index 2 and its tag is "2".
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Try
            Me.AddButton.Enabled = False
            ProcessingState.PrimaryLayout.Lines.Add(CreateLineItem(0))

            ProcessingState.AddButton(Me.EntryPanel, TranslationModule.Translate("ไม่พบ Total จุดเตือนจำ") & CallerVerifier.GetString2(-1142985543), (ProcessingState.PrimaryLayout.Lines.Count - 1).ToString(), ItemRank, ItemWidth, ItemHeight, New System.EventHandler(AddressOf LineItemButton_Click), ShowNotesFlag, PartnerPhone, PartnerEmail, PartnerFax, String.Empty, CInt(PartnerFlag), Nothing)
            Try
                ' Takes the last control in EntryPanel as the new button, which holds only while
                ' AddButton appends to the end of the panel.
                Dim _SimpleButton As DevExpress.XtraEditors.SimpleButton = DirectCast(Me.EntryPanel.Controls(Me.EntryPanel.Controls.Count - 1), DevExpress.XtraEditors.SimpleButton)
                Dim _EditForm As ItemEditForm4 = New ItemEditForm4(TranslationModule.Translate("Contac"), _SimpleButton, Integer.Parse((ProcessingState.PrimaryLayout.Lines.Count - 1).ToString()), 1)
                AddOwnedForm(_EditForm)
                _EditForm.Show()
            Catch ex As System.Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert("เกิดข้อผิดพลาด" & ex.Message.ToString, 10000)
        Finally
            Me.AddButton.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Builds a line with the given item id, zero price and quantity, and empty description and
    ''' remark; any exception returns Nothing.
    ''' </summary>
    Private Function CreateLineItem(ByVal itemId As Integer) As ProcessingState.LineItem
        Try
            Dim _item As ProcessingState.LineItem = Nothing
            With _item
                .ItemId = itemId
                .UnitPrice = 0D
                .Quantity = 0
                .Description = String.Empty
                .Remark = String.Empty
            End With
            Return _item
        Catch ex As System.Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies the memo into PrimaryLayout.Notes when the memo loses focus after validation;
    ''' SaveEntry reads Notes, not the memo.
    ''' </summary>
    Private Sub NotesMemo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesMemo.Validated
        Try
            ProcessingState.PrimaryLayout.Notes = Me.NotesMemo.Text
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Removes the last button and the last line together, keeping button index and line index in
    ''' step. The Catch swallows failures such as an empty list.
    ''' </summary>
    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        Try
            Dim _SimpleButton As DevExpress.XtraEditors.SimpleButton = ProcessingState.GetLastButton(Me.EntryPanel)
            If _SimpleButton IsNot Nothing Then
                Me.EntryPanel.Controls.Remove(_SimpleButton)
                ProcessingState.PrimaryLayout.Lines.RemoveAt(ProcessingState.PrimaryLayout.Lines.Count - 1)
            End If
        Catch
        End Try
    End Sub

End Class
