' Saves, lists, deletes and previews named layouts of a DevExpress GridView that belongs to an
' owner form, kept as XML files in a folder read from the settings key "Default". Each file is
' named "<owner form name> - <layout name>.xml", so the owner's name both filters the folder and
' is stripped back out to fill the combo box. The Load handler must run first because it sets
' DefaultFolder; with no folder configured it opens the settings form and leaves the list empty.
' Writing goes through SaveDefault_to_XML_file, which refreshes the list afterwards, and preview
' passes the selected file's path to GridHelper.LoadGridLayoutFromXml.
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridLayoutForm
    Dim XtraFormOwner As DevExpress.XtraEditors.XtraForm
    Dim GridViewDefault As GridView
    Dim DefaultFolder As String
    ''' <summary>
    ''' True only while RefreshFileList refills the combo box, so PreviewButton_Click ignores clicks
    ''' during that time; the Finally in RefreshFileList always resets it.
    ''' </summary>
    Dim LoadInProgress As Boolean = False

    ''' <summary>
    ''' The owner form's Name becomes the file-name prefix, and the grid view is the one whose
    ''' columns are written and previewed.
    ''' </summary>
    Sub New(ByVal XtraFormOwner1 As DevExpress.XtraEditors.XtraForm, ByVal GridViewDefault1 As GridView)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        GridViewDefault = GridViewDefault1
        XtraFormOwner = XtraFormOwner1
    End Sub

    Private Sub GridLayoutForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the Load handler, so the form reopens with the size and
        ' position it had when it was closed.
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub GridLayoutForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Shows an error and closes the form unless both MainMenuHelper.SentinelValue and
            ' FormLauncher.CodeChars(5) hold the expected values.
            If Not (MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Κωδικός : ΑΡΧΙΚΟ") Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Επικοινωνήστε με την Belvalin....PRITARIO Κωδικόςαντιγράψτε και στείλτε τον κωδικό στο 6900000000"), TranslationModule.Translate("Προσοχή"),
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 430, 112)
            DefaultFolder = CStr(DataAccess.SettingsKey.GetValue("Default", String.Empty))
            ' An empty setting means no folder has been configured yet, so the user is sent to the
            ' settings form and the file list is never filled.
            If DefaultFolder = String.Empty Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Αποθηκεύστε πρώτα από : Αποθήκευση / Φόρτωση Προεπιλογής"), TranslationModule.Translate("Προσοχή"),
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' An already open settings form is brought forward; a new one is made owned by
                ' this form only when none is found.
                If Not FormLauncher.ActivateOwnedForm(Me, "Αποθήκευση / Φόρτωση Προεπιλογής") Then
                    Me.AddOwnedForm(My.Forms.SettingsForm)
                    My.Forms.SettingsForm.Show()
                End If
                Exit Sub
            End If
            RefreshFileList()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early Exit Sub, so the form's captions are always
            ' translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Public Sub RefreshFileList()
        Try
            Dim di As New IO.DirectoryInfo(DefaultFolder)
            ' Leaving here skips the combo box refill, so the previous entries stay as they were.
            If di.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Ο φάκελος '{0}' δεν υπάρχει..Αποθηκεύστε πρώτα από : Αποθήκευση / Φόρτωση Προεπιλογής"), DefaultFolder), TranslationModule.Translate("Προσοχή"),
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' For an owner named OrdersForm, this matches "OrdersForm - default.xml", and the
            ' combo box then shows just "default".
            Dim File As IO.FileInfo() = di.GetFiles(XtraFormOwner.Name + " - *.xml")
            ' Set before Clear, because changing the items and EditValue below would otherwise let
            ' a preview run against a half-built list.
            LoadInProgress = True
            FileComboBox.Properties.Items.Clear()
            For Each fl As IO.FileInfo In File
                FileComboBox.Properties.Items.Add(fl.Name.Replace(XtraFormOwner.Name + " - ", String.Empty).Replace(".xml", String.Empty))
            Next
            ' The translated label is followed by the match count, so three files give ": (3)"
            ' after the label.
            CountLabel.Text = String.Format("{0}: ({1})", TranslationModule.Translate("Όνομα"), File.Length)
            If File.Length > 0 Then FileComboBox.EditValue = FileComboBox.Properties.Items(0)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            LoadInProgress = False
        End Try
    End Sub
    Private Sub SaveDefault_to_XML_file(ByVal file As String)
        Try
            ' The file is written as UTF-16, and the True passed to WriteStartDocument marks the
            ' document standalone.
            Dim xWriter As New Xml.XmlTextWriter(file, System.Text.Encoding.Unicode)
            xWriter.WriteStartDocument(True)
            xWriter.Formatting = Xml.Formatting.Indented
            xWriter.Indentation = 2

            xWriter.WriteStartElement("DiaDefault")
            Try
                xWriter.WriteAttributeString("FilterString", GridViewDefault.ActiveFilterString)
            Catch
            End Try
            For Each dc As DevExpress.XtraGrid.Columns.GridColumn In GridViewDefault.Columns
                ' Spaces become underscores and slashes become dots, so "Unit Price/Qty" yields
                ' attributes such as "Width_Unit_Price.Qty".
                Dim FieldName As String = dc.FieldName.Replace(" "c, "_"c).Replace("/"c, "."c)
                ' Each attribute is written in its own empty Try, so one failed write skips only
                ' that attribute and the rest of the columns are still written.
                Try
                    xWriter.WriteAttributeString("IsVisible_" + FieldName, FieldName)
                Catch
                End Try
                Try
                    xWriter.WriteAttributeString("VisibleIndex_" + FieldName, CStr(dc.VisibleIndex))
                Catch
                End Try
                Try
                    xWriter.WriteAttributeString("Width_" + FieldName, CStr(dc.Width))
                Catch
                End Try
                Try
                    xWriter.WriteAttributeString("GroupIndex_" + FieldName, CStr(dc.GroupIndex))
                Catch
                End Try
            Next
            xWriter.WriteEndElement()
            xWriter.WriteEndDocument()
            xWriter.Flush()
            xWriter.Close()
            ' Refreshing lets a newly named layout appear in the combo box straight away.
            RefreshFileList()
            GridHelper.ShowWarningNotice(TranslationModule.Translate("Αποθηκεύεται η τρέχουσα Διάταξη (Ταξινόμηση κ.α.) ως Προεπιλογή"))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        Try
            Dim sFilename As String = InputBox(TranslationModule.Translate("Το Όνομα της Διάταξης Προεπιλογής (παράδειγμα Μ.Χ.Α.)"), TranslationModule.Translate("Αποθήκευση"), "default", 300, 300)
            ' InputBox returns an empty string on Cancel, so nothing is written in that case.
            If sFilename.Length > 0 Then
                sFilename = AppHelper.RemoveFormattingChars(sFilename, " - ")
                ' The full path is the configured folder plus the owner-prefixed name, which is
                ' the same pattern RefreshFileList searches for.
                Dim full As String = AppHelper.CombinePathSegments(DefaultFolder, XtraFormOwner.Name + " - " + sFilename + ".xml")
                If full.Length > 0 Then SaveDefault_to_XML_file(full)
            End If
        Catch
        End Try
    End Sub
    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteButton.Click
        Try
            Dim full As String = AppHelper.CombinePathSegments(DefaultFolder, XtraFormOwner.Name + " - " + FileComboBox.Text + ".xml")
            If File.Exists(full) Then
                ' Button2 (No) is the default, and only an explicit Yes deletes the file and
                ' refreshes the list.
                If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Θέλετε να διαγράψετε το αρχείο'{0}';"), full), TranslationModule.Translate("Διαγραφή"), MessageBoxButtons.YesNoCancel,
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    My.Computer.FileSystem.DeleteFile(full)
                    RefreshFileList()
                    GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Το αρχείο'{0}' διαγράφηκε"), full), 5000)
                End If
            Else
                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate("Το αρχείο'{0}' δεν υπάρχει στο φάκελο"), full), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub LoadButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LoadButton.Click
        Try
            Dim full As String = AppHelper.CombinePathSegments(DefaultFolder, XtraFormOwner.Name + " - " + FileComboBox.Text + ".xml")
            ' A name typed into the combo box that has no matching file stops here with an alert.
            If Not File.Exists(full) Then
                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate("Το αρχείο'{0}' δεν υπάρχει στο φάκελο"), full), 10000)
                Exit Sub
            End If
            If full.Length > 0 Then SaveDefault_to_XML_file(full) Else Exit Sub
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        ' Ignores clicks while RefreshFileList is still changing the combo box.
        If LoadInProgress Then Exit Sub
        Dim full As String = AppHelper.CombinePathSegments(DefaultFolder, XtraFormOwner.Name + " - " + FileComboBox.Text + ".xml")
        GridHelper.LoadGridLayoutFromXml(full, GridViewDefault)
    End Sub
End Class
