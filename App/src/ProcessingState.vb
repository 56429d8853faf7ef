' Holds shared state and helpers for a DevExpress desktop document workflow. It shows image
' screens full size on a secondary monitor and picks which document form to open from configured
' file paths. It builds, styles and toggles buttons in flow panels, and it names, scans, renames
' and prunes prefixed document files in the folder held by MainMenuHelper.LastQuery. Those file
' names encode a number and a nine-digit amount, so the Build, Scan, Load and Extract methods all
' depend on the same fixed character positions. SaveRecord checks the license, stamps and
' validates an InvoiceRecord, builds a header statement, fills the shared ScriptLines list from a
' grid, and sends both to DataAccess2.ExecuteSqlBatch. Most failures are swallowed or shown in a
' message box rather than thrown to the caller.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab

''' <summary>
''' All fields and methods here are Shared, so there is one copy of this state per application and
''' every form that uses it sees the same values.
''' </summary>
Public NotInheritable Class ProcessingState

    ''' <summary>
    ''' PrimaryLayout through Current are structures, so assigning one to another copies every
    ''' field; a later change to Current leaves PrimaryRecord as it was.
    ''' </summary>
    Public Shared PrimaryLayout As DocumentLayout
    Public Shared SecondaryLayout As DocumentLayout
    Public Shared PrimaryRecord As InvoiceRecord
    Public Shared SecondaryRecord As InvoiceRecord
    Public Shared ActiveRecord As InvoiceRecord
    Public Shared Current As InvoiceRecord

    Public Shared IsEnabled As Boolean = True

    ''' <summary>
    ''' These prefixes start each generated file name and each GetFiles search pattern.
    ''' ExtractTypeChar reads index 17 after removing StatementPrefix, while BuildRenamedName writes
    ''' index 20 with the prefix still in place. The two refer to the same character only while
    ''' StatementPrefix is three characters long.
    ''' </summary>
    Public Shared InvoicePrefix As String = "OR-"
    Public Shared ReceiptPrefix As String = "CN-"
    Public Shared StatementPrefix As String = "ON-"

    ''' <summary>
    ''' Shared line buffer for SaveRecord. BuildScriptLines clears it and adds the grid lines, then
    ''' SaveRecord appends its own lines and passes the whole list to the batch, so two saves
    ''' running at once would mix their lines.
    ''' </summary>
    Private Shared ScriptLines As New List(Of String)

    'Liste contenenti l' elenco dei file ( non i vari dettagli estratti dei documenti) sui documenti
    Public Shared FileNames As New List(Of String)

    ''' <summary>
    ''' Set by ShowOnScreen to the form it last opened, and reset to Nothing at the start of each
    ''' call.
    ''' </summary>
    Public Shared CurrentForm As DevExpress.XtraEditors.XtraForm = Nothing

    ''' <summary>
    ''' Divides an amount that includes the rate by one plus the rate as a fraction, then rounds to
    ''' FormLauncher.RoundingDigits places: 122 at rate 22 gives 122 / 1.22 = 100. An exception,
    ''' such as a division by zero when the rate is -100, is swallowed and the function returns its
    ''' default of 0.
    ''' </summary>
    Public Shared Function ExcludeVat(ByVal amount As Decimal, ByVal vatRate As Decimal) As Decimal

        Try
            ExcludeVat = Math.Round(amount / (1 + vatRate / 100), FormLauncher.RoundingDigits)
        Catch

        End Try

    End Function

    ''' <summary>
    ''' Opens AboutForm (mode 1) or InfoDialog (mode 2) full screen on another monitor and loads the
    ''' given pictures into it. It registers that form with ServiceRegistry and keeps it in
    ''' CurrentForm. Mode 0 only clears the previous references.
    ''' </summary>
    Public Shared Sub ShowOnScreen(ByVal mode As Integer, ByVal imagePath As String, firstImagePath As String, secondImagePath As String, note As String)

        Try
            ' Clearing the form reference and both registry entries first means that mode 0, or a
            ' failure later on, leaves nothing registered from an earlier call.
            CurrentForm = Nothing
            ServiceRegistry.SetAboutForm(Nothing)
            ServiceRegistry.SetInfoDialog(Nothing)

            If mode = 0 Then Exit Sub
            Dim screens As System.Windows.Forms.Screen() = System.Windows.Forms.Screen.AllScreens
            Dim index As Integer = 0
            While index < screens.Length
                Dim js As System.Windows.Forms.Screen = screens(index)
                Dim ag As String = "Screen[" & js.DeviceName & "]:  Bounds=" & js.Bounds.ToString()
                ag = ag & ",  Type=" & js.GetType().ToString()
                ag = ag & ",  Working Area=" & js.WorkingArea.ToString()
                ag = ag & ",  Primary=" & js.Primary.ToString()
                index = index + 1
            End While
            ' The form is placed on the second entry of Screen.AllScreens and sized to its full
            ' Bounds, not its WorkingArea, so it also covers any taskbar on that screen.
            Dim schermo As System.Windows.Forms.Screen = System.Windows.Forms.Screen.AllScreens(1)

            ' Modes 1 and 2 register their form so the picture loading below can reach it through
            ' the ServiceRegistry getters. Any other nonzero mode shows AboutForm without
            ' registering it and loads no picture.
            Select Case mode
                Case 1
                    CurrentForm = My.Forms.AboutForm
                    ServiceRegistry.SetAboutForm(My.Forms.AboutForm)
                Case 2
                    CurrentForm = My.Forms.InfoDialog
                    ServiceRegistry.SetInfoDialog(My.Forms.InfoDialog)
                Case Else
                    CurrentForm = My.Forms.AboutForm
            End Select

            ' Tag keeps the mode on the form. A Manual start position makes WinForms use the
            ' Location set on the next line instead of its default placement.
            CurrentForm.Tag = mode
            CurrentForm.StartPosition = FormStartPosition.Manual
            CurrentForm.Location = schermo.Bounds.Location + New Point(0, 0)
            CurrentForm.Size = New Size(schermo.Bounds.Width, schermo.Bounds.Height)

            If mode = 1 Then
                LoadPicture(ServiceRegistry.GetAboutForm().GetImagePicture(), imagePath)
            ElseIf mode = 2 Then
                LoadPicture(ServiceRegistry.GetInfoDialog().GetFirstPicture(), firstImagePath)
                LoadPicture(ServiceRegistry.GetInfoDialog().GetSecondPicture(), secondImagePath)
                ' A blank note leaves whatever text the note editor already holds.
                If Not String.IsNullOrWhiteSpace(note) Then
                    ServiceRegistry.GetInfoDialog().GetNoteEdit().EditValue = note
                    ServiceRegistry.GetInfoDialog().GetNoteEdit().Text = note
                End If


            End If

            ' Show is modeless, so the method returns at once and the form stays open until it is
            ' closed elsewhere.
            CurrentForm.Show()

        Catch ex As Exception

            ' Any failure, including a picture file that cannot be decoded, ends here and is
            ' reported through a timed alert: GetString2 text followed by the exception message.
            Dim msg = ex.Message

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143776168) & msg.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets a PictureEdit from a file, and clears it when the path is blank or the file does not
    ''' exist. A decoding error is not caught here and goes to the caller, but the Finally still
    ''' closes the file.
    ''' </summary>
    Public Shared Sub LoadPicture(pb As PictureEdit, path As String)
        If String.IsNullOrWhiteSpace(path) Then
            pb.Image = Nothing
        ElseIf Not System.IO.File.Exists(path) Then
            pb.Image = Nothing
        Else
            Dim fs As New System.IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            Try

                ' Image.FromStream needs its stream for as long as the image lives, so the decoded
                ' image is copied into a new Bitmap. The copy stays valid after the Using block
                ' disposes the original and the Finally closes the file, so the file is not left
                ' locked.
                Using img As Image = Image.FromStream(fs)
                    pb.Image = New Bitmap(img)
                End Using

            Finally
                ' chiude il file per liberare eventuali risorse del sistema operativo
                fs.Dispose()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Reads two file paths from DataAccess.SettingsKey, each defaulting to an empty string, and
    ''' acts on which of them exist. With neither, it shows an error and opens SettingsForm, unless
    ''' FormLauncher.ActivateOwnedForm returns True. With both, it shows LaunchChooserForm owned by
    ''' AppHost. With exactly one, it opens that file through OpenDocument. In the last two cases,
    ''' any MainForm2 known to ServiceRegistry is closed first. An exception is shown in a message
    ''' box.
    ''' </summary>
    Public Shared Sub CheckDataFiles()
        Try
            Dim firstExists As Boolean = False
            Dim secondExists As Boolean = False

            If System.IO.File.Exists(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty)) Then firstExists = True
            If System.IO.File.Exists(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172690), String.Empty)) Then secondExists = True
            ' The non-short-circuit And is harmless here because both operands are plain Booleans
            ' already computed. An empty configured path counts as missing, because File.Exists
            ' returns False for it.
            If Not firstExists And Not secondExists Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142988018)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Not FormLauncher.ActivateOwnedForm(My.Forms.AppHost, CallerVerifier.GetString2(-1143481793)) Then
                    My.Forms.AppHost.AddOwnedForm(My.Forms.SettingsForm)
                    My.Forms.SettingsForm.Show()
                End If
            ElseIf firstExists And secondExists Then
                If Not ServiceRegistry.GetMainForm2() Is Nothing Then ServiceRegistry.GetMainForm2().Close()
                My.Forms.LaunchChooserForm.Show(My.Forms.AppHost)
            ElseIf firstExists Then
                If Not ServiceRegistry.GetMainForm2() Is Nothing Then ServiceRegistry.GetMainForm2().Close()
                OpenDocument(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty))
            ElseIf secondExists Then
                If Not ServiceRegistry.GetMainForm2() Is Nothing Then ServiceRegistry.GetMainForm2().Close()
                OpenDocument(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172690), String.Empty))
            End If

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' For an existing file, creates a MainForm2 for the path and shows it as an owned form of
    ''' AppHost. This is skipped when FormLauncher.ActivateOwnedForm returns True for its GetString2
    ''' key, and then the path goes unused. A missing file gets an error naming the path, followed
    ''' by the same SettingsForm step as CheckDataFiles.
    ''' </summary>
    Public Shared Sub OpenDocument(ByVal path As String)
        Try


            If System.IO.File.Exists(path) Then
                If Not FormLauncher.ActivateOwnedForm(My.Forms.AppHost, CallerVerifier.GetString2(-1143061635)) Then

                    Dim frm As New MainForm2(path)
                    ' An owned form stays in front of AppHost and is minimized and closed along
                    ' with it.
                    My.Forms.AppHost.AddOwnedForm(frm)
                    frm.Show()

                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), path), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Not FormLauncher.ActivateOwnedForm(My.Forms.AppHost, CallerVerifier.GetString2(-1143481793)) Then
                    My.Forms.AppHost.AddOwnedForm(My.Forms.SettingsForm)
                    My.Forms.SettingsForm.Show()
                End If
            End If
        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)

        End Try
    End Sub


    ''' <summary>
    ''' Configures an existing SimpleButton: Tag, size, font, colors, image and a Click handler. The
    ''' font is Microsoft Sans Serif at wh points, bold when fb is True. A non-empty color name goes
    ''' through Color.FromName, and either background color switches the button to the flat border
    ''' style. Each call adds cp as one more Click handler, so styling the same button twice runs cp
    ''' twice per click. A Nothing color or image string throws at .Length, and the empty catch
    ''' leaves the button half configured and without the handler.
    ''' </summary>
    Public Shared Sub StyleButton(btn As SimpleButton, wh As Integer, w As Integer, h As Integer, cp As EventHandler, fb As Boolean,
              fc As String, bg As String, bg2 As String, img As String,
              posimg As Integer, aid As String)

        Try
            btn.Tag = aid

            'Dimensione
            btn.Size = New Point(w, h)

            'Font
            If fb Then
                btn.Appearance.Font = New Font("Microsoft Sans Serif", wh, FontStyle.Bold)
            Else
                btn.Appearance.Font = New Font("Microsoft Sans Serif", wh)
            End If

            btn.Appearance.TextOptions.WordWrap = WordWrap.Wrap

            'Colori
            If fc.Length > 0 And fc <> "" Then
                btn.Appearance.ForeColor = System.Drawing.Color.FromName(fc)
            End If

            If bg.Length > 0 And bg <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor = System.Drawing.Color.FromName(bg)
            End If

            If bg2.Length > 0 And bg2 <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor2 = System.Drawing.Color.FromName(bg2)
            End If

            'Immagine
            If img.Length > 0 And System.IO.File.Exists(img) Then
                btn.Image = Bitmap.FromFile(img)
                btn.ImageLocation = posimg
            End If

            'Evento click
            AddHandler btn.Click, cp

        Catch ex As Exception

        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Creates a SimpleButton whose Name, Text and tooltip are all nome, with tag as its Tag, and
    ''' styles it by the same rules as StyleButton. Click goes to target, and DoubleClick goes to dc
    ''' when dc is given. TabStop is off, so keyboard focus skips the button. Returns the new
    ''' button, or Nothing when any step throws; a throw before Controls.Add leaves the panel
    ''' unchanged.
    ''' </summary>
    Public Shared Function AddButton(p As FlowLayoutPanel, nome As String, tag As String, dimfont As Integer, w As Integer, h As Integer, target As System.EventHandler, fb As Boolean,
    fc As String, bgc As String, bgc2 As String, img As String, posimg As Integer, dc As EventHandler) As DevExpress.XtraEditors.SimpleButton

        Dim btn As New DevExpress.XtraEditors.SimpleButton()
        Try
            btn.Name = nome
            btn.Text = nome
            btn.Tag = tag
            btn.ToolTip = nome

            'Dimensione
            btn.Size = New Point(w, h)

            'Font
            If fb Then
                btn.Appearance.Font = New Font("Microsoft Sans Serif", dimfont, FontStyle.Bold)
            Else
                btn.Appearance.Font = New Font("Microsoft Sans Serif", dimfont)
            End If

            btn.Appearance.TextOptions.WordWrap = WordWrap.Wrap


            'Colori
            If fc.Length > 0 And fc <> "" Then
                btn.Appearance.ForeColor = System.Drawing.Color.FromName(fc)
            End If

            If bgc.Length > 0 And bgc <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor = System.Drawing.Color.FromName(bgc)
            End If

            If bgc2.Length > 0 And bgc2 <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor2 = System.Drawing.Color.FromName(bgc2)
            End If

            'Immagine
            If img.Length > 0 And System.IO.File.Exists(img) Then
                btn.Image = Bitmap.FromFile(img)
                btn.ImageLocation = posimg
            End If

            'Evento click
            AddHandler btn.Click, target
            If Not dc Is Nothing Then
                AddHandler btn.DoubleClick, dc
            End If
            btn.TabStop = False
            ' The FlowLayoutPanel places the new control after the existing ones. GetLastButton
            ' and GetLastCheckButton depend on this order.
            p.Controls.Add(btn)

            Return btn

        Catch

            Return Nothing

        End Try
    End Function


    ''' <summary>
    ''' Same as AddButton, except Text comes from testo while Name and tooltip stay nome, so the
    ''' visible caption can differ from the Name that name lookups compare.
    ''' </summary>
    Public Shared Function AddNamedButton(p As FlowLayoutPanel, nome As String, testo As String, tag As String, dimfont As Integer, w As Integer, h As Integer, target As EventHandler, fb As Boolean,
     fc As String, bgc As String, bgc2 As String, img As String, posimg As Integer, dc As EventHandler) As DevExpress.XtraEditors.SimpleButton
        Dim btn As New DevExpress.XtraEditors.SimpleButton()
        Try


            btn.Name = nome
            btn.Text = testo
            btn.Tag = tag
            btn.ToolTip = nome

            'Dimensione
            btn.Size = New Point(w, h)

            'Font
            If fb Then
                btn.Appearance.Font = New Font("Microsoft Sans Serif", dimfont, FontStyle.Bold)
            Else
                btn.Appearance.Font = New Font("Microsoft Sans Serif", dimfont)
            End If


            btn.Appearance.TextOptions.WordWrap = WordWrap.Wrap

            'Colori
            If fc.Length > 0 And fc <> "" Then
                btn.Appearance.ForeColor = System.Drawing.Color.FromName(fc)
            End If

            If bgc.Length > 0 And bgc <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor = System.Drawing.Color.FromName(bgc)
            End If

            If bgc2.Length > 0 And bgc2 <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor2 = System.Drawing.Color.FromName(bgc2)
            End If

            'Immagine
            If img.Length > 0 And System.IO.File.Exists(img) Then
                btn.Image = Bitmap.FromFile(img)
                btn.ImageLocation = posimg
            End If

            'Evento click
            AddHandler btn.Click, target
            If Not dc Is Nothing Then
                AddHandler btn.DoubleClick, dc
            End If
            btn.TabStop = False
            p.Controls.Add(btn)

            Return btn
        Catch

            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Restyles an existing button by the same size, font, color and image rules as StyleButton,
    ''' but leaves its Tag, text and handlers alone, so calling it repeatedly adds no Click
    ''' handlers. Nothing is ignored. A Nothing color or image string stops the styling at that step
    ''' without an error.
    ''' </summary>
    Public Shared Sub ApplyButtonStyle(btn As SimpleButton, wh As Integer, w As Integer, h As Integer, fb As Boolean, fc As String, bg As String, bg2 As String, img As String, posimg As Integer)

        Try
            If btn Is Nothing Then Exit Sub
            'Dimensione
            btn.Size = New Point(w, h)


            'Font
            If fb Then
                btn.Appearance.Font = New Font("Microsoft Sans Serif", wh, FontStyle.Bold)
            Else
                btn.Appearance.Font = New Font("Microsoft Sans Serif", wh)
            End If

            btn.Appearance.TextOptions.WordWrap = WordWrap.Wrap

            'Colori
            If fc.Length > 0 And fc <> "" Then
                btn.Appearance.ForeColor = System.Drawing.Color.FromName(fc)
            End If

            If bg.Length > 0 And bg <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor = System.Drawing.Color.FromName(bg)
            End If

            If bg2.Length > 0 And bg2 <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor2 = System.Drawing.Color.FromName(bg2)
            End If

            'Immagine
            If img.Length > 0 And System.IO.File.Exists(img) Then
                btn.Image = Bitmap.FromFile(img)
                btn.ImageLocation = posimg
            End If

        Catch

        End Try

    End Sub


    ''' <summary>
    ''' Builds a CheckButton the way AddButton builds a SimpleButton, but wires cp to CheckedChanged
    ''' instead of Click. cp therefore also runs when SetAllChecked, SetCheckedExcept or the Select
    ''' methods change Checked in code. TabStop keeps its default and nothing is returned. The
    ''' button is reached later through the panel with FindChecked, GetLastCheckButton or the name
    ''' and tag setters.
    ''' </summary>
    Public Shared Sub AddCheckButton(p As FlowLayoutPanel, nome As String, tag As String, dimfont As Integer, w As Integer, h As Integer, cp As EventHandler, fb As Boolean,
      fc As String, bg As String, bg2 As String, img As String, posimg As Integer, dc As EventHandler)

        Try


            Dim c As New DevExpress.XtraEditors.CheckButton
            c.Name = nome
            c.Text = nome
            c.ToolTip = nome
            c.Tag = tag

            'Dimensione
            c.Size = New Point(w, h)

            'Font
            If fb Then
                c.Appearance.Font = New Font("Microsoft Sans Serif", dimfont, FontStyle.Bold)
            Else
                c.Appearance.Font = New Font("Microsoft Sans Serif", dimfont)
            End If

            c.Appearance.TextOptions.WordWrap = WordWrap.Wrap

            'Colori
            If fc.Length > 0 And fc <> "" Then
                c.Appearance.ForeColor = System.Drawing.Color.FromName(fc)
            End If

            If bg.Length > 0 And bg <> "" Then
                c.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                c.Appearance.BackColor = System.Drawing.Color.FromName(bg)
            End If

            If bg2.Length > 0 And bg2 <> "" Then
                c.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                c.Appearance.BackColor2 = System.Drawing.Color.FromName(bg2)
            End If

            'Immagine
            If img.Length > 0 And System.IO.File.Exists(img) Then
                c.Image = Bitmap.FromFile(img)
                c.ImageLocation = posimg
            End If

            'Evento click
            AddHandler c.CheckedChanged, cp
            If Not dc Is Nothing Then
                AddHandler c.DoubleClick, dc
            End If

            p.Controls.Add(c)

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Like AddCheckButton, but the caption testo is separate from Name and the CheckedChanged
    ''' handler is optional.
    ''' </summary>
    Public Shared Sub AddCheckButtonWithText(p As FlowLayoutPanel, nome As String, testo As String, tag As String, dimfont As Integer, w As Integer, h As Integer, cp As EventHandler, fb As Boolean,
      fc As String, bg As String, bg2 As String, img As String, posimg As Integer, dc As EventHandler)

        Try


            Dim c As New DevExpress.XtraEditors.CheckButton
            c.Name = nome
            c.Text = testo
            c.ToolTip = nome

            c.Tag = tag

            'Dimensione
            c.Size = New Point(w, h)

            ' The Nothing replacements are nested. bg is defaulted only when fc was Nothing, and
            ' bg2 only when fc and bg both were. Any other Nothing color, or a Nothing img,
            ' reaches .Length and throws, and the catch drops the button without adding it.
            If fc Is Nothing Then
                fc = String.Empty
                If bg Is Nothing Then
                    bg = String.Empty
                    If bg2 Is Nothing Then
                        bg2 = String.Empty
                    End If
                End If
            End If



            'Font
            If fb Then
                c.Appearance.Font = New Font("Microsoft Sans Serif", dimfont, FontStyle.Bold)
            Else
                c.Appearance.Font = New Font("Microsoft Sans Serif", dimfont)
            End If

            c.Appearance.TextOptions.WordWrap = WordWrap.Wrap

            'Colori
            If fc.Length > 0 And fc <> "" Then
                c.Appearance.ForeColor = System.Drawing.Color.FromName(fc)
            End If

            If bg.Length > 0 And bg <> "" Then
                c.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                c.Appearance.BackColor = System.Drawing.Color.FromName(bg)
            End If

            If bg2.Length > 0 And bg2 <> "" Then
                c.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                c.Appearance.BackColor2 = System.Drawing.Color.FromName(bg2)
            End If


            'Immagine
            If img.Length > 0 And System.IO.File.Exists(img) Then
                c.Image = Bitmap.FromFile(img)
                c.ImageLocation = posimg
            End If

            'Evento click
            If Not cp Is Nothing Then
                AddHandler c.CheckedChanged, cp
            End If

            If Not dc Is Nothing Then
                AddHandler c.DoubleClick, dc
            End If


            p.Controls.Add(c)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Restyles a CheckButton in place and replaces its caption when testo is non-empty; handlers,
    ''' Name and Tag are not touched.
    ''' </summary>
    Public Shared Sub ApplyCheckButtonStyle(btn As DevExpress.XtraEditors.CheckButton, wh As Integer, w As Integer, h As Integer, fb As Boolean, fc As String, bg As String, bg2 As String, img As String, posimg As Integer, testo As String)

        Try
            If btn Is Nothing Then Exit Sub
            ' Same nested Nothing handling as in AddCheckButtonWithText. Because the size is set
            ' before testo.Length is read, a Nothing testo leaves only the new size applied.
            If fc Is Nothing Then
                fc = String.Empty
                If bg Is Nothing Then
                    bg = String.Empty
                    If bg2 Is Nothing Then
                        bg2 = String.Empty
                    End If
                End If
            End If

            'Dimensione
            btn.Size = New Point(w, h)

            If testo.Length > 0 Then
                btn.Text = testo
            End If

            'Font
            If fb Then
                btn.Appearance.Font = New Font("Microsoft Sans Serif", wh, FontStyle.Bold)
            Else
                btn.Appearance.Font = New Font("Microsoft Sans Serif", wh)
            End If

            btn.Appearance.TextOptions.WordWrap = WordWrap.Wrap

            'Colori
            If fc.Length > 0 And fc <> "" Then
                btn.Appearance.ForeColor = System.Drawing.Color.FromName(fc)
            End If

            If bg.Length > 0 And bg <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor = System.Drawing.Color.FromName(bg)
            End If

            If bg2.Length > 0 And bg2 <> "" Then
                btn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                btn.Appearance.BackColor2 = System.Drawing.Color.FromName(bg2)
            End If

            'Immagine
            If img.Length > 0 And System.IO.File.Exists(img) Then
                btn.Image = Bitmap.FromFile(img)
                btn.ImageLocation = posimg
            End If


        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Sets Checked on each CheckButton in the panel except the one whose Name equals
    ''' exception.Name; with exception Nothing it sets them all. Example: buttons A, B and C,
    ''' exception B and checked False unchecks A and C and leaves B as it was. Each change raises
    ''' that button's CheckedChanged handler. The For Each casts every control to CheckButton, so a
    ''' control of another type throws and ends the loop there. The Finally resumes layout even
    ''' then.
    ''' </summary>
    Public Shared Sub SetCheckedExcept(p As FlowLayoutPanel, checked As Boolean, exception As CheckButton)
        Try
            p.SuspendLayout()
            For Each btn As CheckButton In p.Controls

                If exception Is Nothing Then
                    btn.Checked = checked
                Else

                    If btn.Name <> exception.Name Then
                        btn.Checked = checked
                    End If
                End If

            Next
        Catch
        Finally
            p.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Sets Checked only on the buttons whose Tag equals the given string, so exception here names
    ''' the match, not an exclusion. Every matching button is set, not only the first. Tag is an
    ''' Object, so the equality is evaluated late-bound.
    ''' </summary>
    Public Shared Sub SetCheckedByTag(p As FlowLayoutPanel, checked As Boolean, exception As String)
        Try
            p.SuspendLayout()
            For Each btn As CheckButton In p.Controls
                If btn.Tag = exception Then
                    btn.Checked = checked
                End If
            Next
        Catch
        Finally
            p.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Same as SetCheckedByTag, matching Name instead; the Add methods take Name from nome, so all
    ''' buttons sharing that nome are set.
    ''' </summary>
    Public Shared Sub SetCheckedByName(p As FlowLayoutPanel, checked As Boolean, exception As String)
        Try
            p.SuspendLayout()
            For Each btn As CheckButton In p.Controls
                If btn.Name = exception Then
                    btn.Checked = checked
                End If
            Next
        Catch
        Finally
            p.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Sets every CheckButton in the panel. A control of another type stops the loop at that point,
    ''' and layout is resumed in the Finally.
    ''' </summary>
    Public Shared Sub SetAllChecked(ByVal p As FlowLayoutPanel, ByVal checked As Boolean)
        Try
            p.SuspendLayout()
            For Each cb As CheckButton In p.Controls
                cb.Checked = checked
            Next
        Catch
        Finally
            p.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides every SimpleButton in the panel according to checked. When a bar item is
    ''' given, it shows the bar while the loop runs, with caption txt and PercentView from
    ''' view_perc, and hides it again in the Finally. progressRepository must be non-Nothing
    ''' whenever ProgressBar is given, or the method ends in the catch before any button changes.
    ''' </summary>
    Public Shared Sub ShowProgress(p As FlowLayoutPanel, checked As Boolean, ProgressBar As DevExpress.XtraBars.BarEditItem, txt As String, progressRepository As RepositoryItemProgressBar, view_perc As Boolean)
        Try
            If Not ProgressBar Is Nothing Then
                ProgressBar.Visibility = BarItemVisibility.Always

                ' Maximum is the control count minus one, and EditValue starts at 0 before the
                ' loop advances it by one per button.
                progressRepository.Maximum = p.Controls.Count - 1
                progressRepository.Minimum = 0

                progressRepository.PercentView = view_perc

                ProgressBar.EditValue = 0
                ProgressBar.Caption = txt


            End If


            Dim i As Integer = 0

            p.SuspendLayout()


            ' The For Each casts each control to SimpleButton, so a control of another type throws
            ' and the empty catch stops the loop at that point.
            For Each btn As SimpleButton In p.Controls
                i = i + 1

                If Not ProgressBar Is Nothing Then

                    ProgressBar.EditValue = i
                    ProgressBar.Refresh()


                End If


                btn.Visible = checked

                ' DoEvents lets the bar repaint between buttons, but it also runs queued clicks
                ' and other events in the middle of the loop. A handler that adds or removes
                ' controls of p at that moment ends the enumeration through the catch.
                Application.DoEvents()

            Next
        Catch
        Finally
            p.ResumeLayout()
            If Not ProgressBar Is Nothing Then
                ProgressBar.Visibility = BarItemVisibility.Never
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Counts the CheckButtons whose Checked equals checked, so passing False counts the unchecked
    ''' ones. Any error, including a control that is not a CheckButton, makes the result 0 instead
    ''' of a partial count.
    ''' </summary>
    Public Shared Function CountChecked(p As FlowLayoutPanel, checked As Boolean) As Integer

        Try
            Dim count = 0
            For Each cb As CheckButton In p.Controls
                If cb.Checked = checked Then
                    count += 1
                End If
            Next

            Return count

        Catch

            Return 0

        End Try
    End Function


    ''' <summary>
    ''' Adds up the Tags of the CheckButtons whose state equals checked, read by Convert.ToDecimal
    ''' in the current culture; a Nothing Tag counts as 0. Example: with checked tags "2" and "3"
    ''' and an unchecked "4", passing True returns 5 and passing False returns 4. A single tag that
    ''' cannot be converted makes the whole result 0.
    ''' </summary>
    Public Shared Function SumCheckedTags(p As FlowLayoutPanel, checked As Boolean) As Decimal

        Try
            Dim count As Decimal = 0
            For Each cb As CheckButton In p.Controls
                If cb.Checked = checked Then
                    count += Convert.ToDecimal(cb.Tag)
                End If
            Next

            Return count

        Catch

            Return 0

        End Try
    End Function


    ''' <summary>
    ''' Returns the first checked CheckButton in panel order. Returns Nothing when none is checked,
    ''' or when a control that is not a CheckButton comes before the checked one.
    ''' </summary>
    Public Shared Function FindChecked(p As FlowLayoutPanel) As CheckButton

        Try

            For Each btn As CheckButton In p.Controls
                If btn.Checked Then
                    Return btn
                End If
            Next

            Return Nothing

        Catch
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Restiotuisce l elemento in coda-unico length integer
    ''' </summary>
    ''' <param name="p"></param>
    ''' <returns></returns>
    Public Shared Function GetLastCheckButton(p As FlowLayoutPanel) As CheckButton

        Try

            If p.Controls.Count > 0 Then
                ' The last control is the one the Add methods appended most recently. It is
                ' converted to CheckButton implicitly, so a control of another type throws and
                ' yields Nothing.
                Return p.Controls(p.Controls.Count - 1)
            Else
                Return Nothing
            End If

        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the panel's first control as a CheckButton, or Nothing when the panel is empty or
    ''' that control is of another type.
    ''' </summary>
    Public Shared Function GetFirstCheckButton(p As FlowLayoutPanel) As CheckButton

        Try

            If p.Controls.Count > 0 Then
                Return p.Controls(0)

            Else
                Return Nothing
            End If

        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="p"></param>
    ''' <remarks>
    ''' pannello-unico, quando carichi tutti gli elementi chiama questa sub passandogli il pannello. 
    ''' Esegue la sub per far selezionare l ultimo elemento aggiunto al pannellopannelloo 
    ''' </remarks>
    Public Shared Sub SelectLastButton(p As FlowLayoutPanel)
        ' Only checks this button; the others keep their state, and its CheckedChanged handler
        ' runs as it would on a click.
        Dim act = GetLastCheckButton(p)
        If Not act Is Nothing Then
            act.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' pannello-unico, quando carichi tutti gli elementi chiama questa sub passandogli il pannello. 
    ''' Esegue la sub per far selezionare il primo elemento aggiunto al pannello 
    ''' </summary>
    ''' <param name="p"></param>
    ''' <remarks></remarks>
    Public Shared Sub SelectFirstButton(p As FlowLayoutPanel)

        ' An empty panel, or a first control that is not a CheckButton, makes this do nothing.
        Dim act = GetFirstCheckButton(p)
        If Not act Is Nothing Then
            act.Checked = True
        End If

    End Sub


    ''' <summary>
    ''' SimpleButton counterpart of GetLastCheckButton, for panels filled by AddButton or
    ''' AddNamedButton.
    ''' </summary>
    Public Shared Function GetLastButton(p As FlowLayoutPanel) As SimpleButton

        Try

            If p.Controls.Count > 0 Then
                Return p.Controls(p.Controls.Count - 1)
            Else
                Return Nothing
            End If

        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the first SimpleButton whose Tag equals t. With duplicate tags the one added earlier
    ''' wins. Returns Nothing when no tag matches or a control cannot be cast to SimpleButton.
    ''' </summary>
    Public Shared Function FindButtonByTag(p As FlowLayoutPanel, t As String) As SimpleButton

        Try

            For Each btn As SimpleButton In p.Controls
                If btn.Tag = t Then
                    Return btn
                End If
            Next

            Return Nothing

        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the full path for the next invoice file in MainMenuHelper.LastQuery. It numbers the
    ''' file one above the highest number GetLastFileNumber finds and appends amountText padded to
    ''' nine characters. An unset folder shows a warning and returns an empty string, as does any
    ''' exception.
    ''' </summary>
    Public Shared Function BuildDocumentName(amountText As String) As String

        Try

            If MainMenuHelper.LastQuery.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return String.Empty

            End If


            ' Example: with a highest existing number of 41 and amountText "1250", the name is
            ' OR-042-000001250.xml. PadLeft never shortens, so number 1000 gives four digits and a
            ' longer amount text is kept whole.
            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, InvoicePrefix & (GetLastFileNumber() + 1).ToString().PadLeft(3, "0"c) & "-" & amountText.PadLeft(9, "0"c) & ".xml")

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest invoice number among the files in the folder. Returns 0 when the folder
    ''' is unset, when it is missing (with a warning), when no name parses, or when any name throws.
    ''' </summary>
    Public Shared Function GetLastFileNumber() As Integer

        Try

            If MainMenuHelper.LastQuery.Length = 0 Then
                Return 0
            End If

            Dim val As IO.DirectoryInfo = New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            If val.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return 0
            End If
            Dim files1 As IO.FileInfo() = val.GetFiles(InvoicePrefix & "*.xml")

            Dim _StrName As String
            Dim _FileLst As New List(Of String)
            _FileLst.Clear()

            For Each file As IO.FileInfo In files1

                ' Replace removes every occurrence of the prefix and of ".xml", not only the
                ' leading and trailing ones. OR-042-000001250.xml becomes 042-000001250.
                _StrName = file.Name.Replace(InvoicePrefix, [String].Empty).Replace(".xml", [String].Empty)
                ' Dropping the last ten characters removes the dash and the nine-digit amount, so
                ' 042-000001250 leaves 042, which IsNumeric accepts and Convert.ToInt32 turns into
                ' 42. A name shorter than ten characters at this point throws and makes the whole
                ' scan return 0.
                _StrName = _StrName.Substring(0, _StrName.Length - 10)
                If IsNumeric(_StrName) Then
                    _FileLst.Add(Convert.ToInt32(_StrName))
                End If

            Next

            If _FileLst.Count > 0 Then
                ' The list is typed as String, so each number is stored as text. The comparer
                ' converts back with CInt so that 9 sorts below 10, and the last item is the
                ' maximum.
                _FileLst.Sort(Function(x, y) CInt(x).CompareTo(CInt(y)))
                Return CInt(_FileLst.Item(_FileLst.Count - 1))
            Else
                Return 0
            End If



        Catch
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Fills fileNameList with the bare names of the invoice files and displayList with "number"
    ''' plus GetString2 text plus the amount, in directory order. A missing folder shows a warning
    ''' and leaves both lists as they were. Any exception shows the message and keeps the entries
    ''' added so far.
    ''' </summary>
    Public Shared Sub ScanInvoices(ByRef fileNameList As List(Of String), ByRef displayList As List(Of String))

        Try

            Dim val As IO.DirectoryInfo = New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            If val.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim files1 As IO.FileInfo() = val.GetFiles(InvoicePrefix & "*.xml")

            ' The lists are cleared only after the folder check has passed, so a missing folder
            ' does not empty the caller's lists.
            fileNameList.Clear()
            displayList.Clear()

            For Each file As IO.FileInfo In files1

                Dim _StrName = file.Name.Replace(InvoicePrefix, [String].Empty).Replace(".xml", [String].Empty)

                ' The last nine characters are the amount in hundredths. 000001250 splits into
                ' 0000012 and 50 and is rebuilt as 0000012,50, which Convert.ToDecimal reads as
                ' 12.50 under a culture with a comma decimal separator. The amount is parsed
                ' before the number check below, so a name with a bad amount part ends the whole
                ' scan.
                Dim ImptStr = _StrName.Substring(_StrName.Length - 9, 9)
                Dim _Impt = Convert.ToDecimal((ImptStr.Substring(0, 7) & "," & ImptStr.Substring(7, 2)).Replace("."c, ","c))
                _StrName = _StrName.Substring(0, _StrName.Length - 10)
                ' Only success matters here. The literal 0 passed ByRef goes into a temporary, so
                ' the parsed value is thrown away and _StrName itself is what gets displayed.
                If Integer.TryParse(_StrName, 0) Then
                    fileNameList.Add(file.Name)
                    displayList.Add(_StrName & CallerVerifier.GetString2(-1144108132) & AppHelper.NormalizeDecimalPoint(CStr(_Impt)))
                End If

            Next
        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same scan as ScanInvoices for ReceiptPrefix files, except that the amount text is converted
    ''' as it is, without turning a dot into a comma. The number part is everything before the last
    ''' ten characters, which is seven digits for names from BuildReceiptName.
    ''' </summary>
    Public Shared Sub ScanReceipts(ByRef fileNameList As List(Of String), ByRef displayList As List(Of String))
        Try

            Dim val As IO.DirectoryInfo = New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            If val.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim files1 As IO.FileInfo() = val.GetFiles(ReceiptPrefix & "*.xml")

            fileNameList.Clear()
            displayList.Clear()

            For Each file As IO.FileInfo In files1

                Dim _StrName = file.Name.Replace(ReceiptPrefix, [String].Empty).Replace(".xml", [String].Empty)

                Dim ImptStr = _StrName.Substring(_StrName.Length - 9, 9)
                Dim _Impt = Convert.ToDecimal(ImptStr.Substring(0, 7) & "," & ImptStr.Substring(7, 2))
                _StrName = _StrName.Substring(0, _StrName.Length - 10)
                If Integer.TryParse(_StrName, 0) Then
                    fileNameList.Add(file.Name)
                    displayList.Add(_StrName & CallerVerifier.GetString2(-1144108132) & AppHelper.NormalizeDecimalPoint(CStr(_Impt)))

                End If

            Next
        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the full path for a new receipt file from the counter that NextCounterValue returns
    ''' and the amount text. An unset folder shows a warning and returns an empty string.
    ''' </summary>
    Public Shared Function BuildReceiptName(amountText As String) As String

        Try

            If MainMenuHelper.LastQuery.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return String.Empty

            End If

            ' Example: counter 15 and amountText "990" give CN-0000015-000000990.xml. Every call
            ' runs NextCounterValue and its two database commands, even if the file is never
            ' written.
            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ReceiptPrefix & NextCounterValue().ToString().PadLeft(7, "0"c) & "-" & amountText.PadLeft(9, "0"c) & ".xml")

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Reads a scalar with one GetString2 command, then runs a second GetString2 command through
    ''' ExecuteNonQueryWithProgress, and returns the value read plus one. The value is read before
    ''' the second command runs. Any exception returns 0.
    ''' </summary>
    Public Shared Function NextCounterValue() As Integer

        Try


            Dim num As Long = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143776172))
            DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1143776231), String.Empty, 0, 30)
            ' num is a Long, and num + 1 is narrowed to Integer on return; a value beyond the
            ' Integer range throws and ends in the catch with 0.
            Return num + 1

        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Builds a receipt path from a code and a total without checking the folder. Codes of 9999999
    ''' or more, and any exception, return a fixed name made of ReceiptPrefix and GetString2 text.
    ''' The result is typed Object but holds a String.
    ''' </summary>
    Public Shared Function LoadAmountFile(cc As Integer, tot As Decimal) As Object

        Try

            Dim strCC As String
            ' The total is rounded to two places, formatted with 0.00 in the current culture, and
            ' stripped of commas. A culture that writes 12,50 gives 1250, padded below to
            ' 000001250.
            Dim strTot As String = Math.Round(tot, 2).ToString("0.00").Replace(",", String.Empty)


            ' Codes below 9999999 pad to seven digits, so cc 15 becomes 0000015; the result
            ' matches the seven-character code that ExtractRecordCode reads back.
            If cc < 9999999 Then
                strCC = cc.ToString.PadLeft(7, "0"c)
            Else
                strCC = String.Empty
                Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ReceiptPrefix & CallerVerifier.GetString2(-1143775803))
            End If

            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ReceiptPrefix & strCC & "-" & strTot.PadLeft(9, "0"c) & ".xml")

        Catch
            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ReceiptPrefix & CallerVerifier.GetString2(-1143775803))
        End Try
    End Function

    ''' <summary>
    ''' Same as LoadAmountFile, except the nine-character part comes from numf as given, padded on
    ''' the left with zeros.
    ''' </summary>
    Public Shared Function LoadNumberedFile(cc As Integer, numf As String) As Object
        Try

            Dim strCC As String

            If cc < 9999999 Then
                strCC = cc.ToString.PadLeft(7, "0"c)
            Else
                strCC = String.Empty
                Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ReceiptPrefix & CallerVerifier.GetString2(-1143775803))
            End If


            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ReceiptPrefix & strCC & "-" & numf.PadLeft(9, "0"c) & ".xml")

        Catch
            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ReceiptPrefix & CallerVerifier.GetString2(-1143775803))
        End Try
    End Function

    ''' <summary>
    ''' Expects a full path with one separator character left between folder and name. For
    ''' folder\CN-0000015-000001250.xml, removing the folder, prefix and extension leaves
    ''' \0000015-000001250, and the nine characters from index 9 are the amount 000001250. A shorter
    ''' result returns GetString2 text.
    ''' </summary>
    Public Shared Function ExtractDocumentNumber(s As String) As String

        Try
            s = s.Replace(MainMenuHelper.LastQuery, [String].Empty).Replace(ReceiptPrefix, [String].Empty).Replace(".xml", [String].Empty)

            Return s.Substring(9, 9)
        Catch
            ExtractDocumentNumber = CallerVerifier.GetString2(-1144105114)
        End Try
    End Function

    ''' <summary>
    ''' With the same layout, index 1 to 7 is the seven-digit code, 0000015 in the example above. A
    ''' shorter result returns GetString2 text.
    ''' </summary>
    Public Shared Function ExtractRecordCode(s As String) As String
        Try

            s = s.Replace(MainMenuHelper.LastQuery, String.Empty).Replace(ReceiptPrefix, String.Empty).Replace(".xml", String.Empty)

            Return s.Substring(1, 7)

        Catch
            Return CallerVerifier.GetString2(-1143282500)
        End Try

    End Function

    ''' <summary>
    ''' Same scan as ScanReceipts for StatementPrefix files with an .xml extension. The last nine
    ''' characters are read as the amount and everything before the last ten characters as the
    ''' number.
    ''' </summary>
    Public Shared Sub ScanStatements(ByRef fileNameList As List(Of String), ByRef displayList As List(Of String))
        Try

            Dim val As IO.DirectoryInfo = New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            If val.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim files1 As IO.FileInfo() = val.GetFiles(StatementPrefix & "*.xml")

            fileNameList.Clear()
            displayList.Clear()


            For Each file As IO.FileInfo In files1

                Dim _StrName = file.Name.Replace(StatementPrefix, [String].Empty).Replace(".xml", [String].Empty)

                Dim ImptStr = _StrName.Substring(_StrName.Length - 9, 9)
                Dim _Impt = Convert.ToDecimal(ImptStr.Substring(0, 7) & "," & ImptStr.Substring(7, 2))
                _StrName = _StrName.Substring(0, _StrName.Length - 10)
                If Integer.TryParse(_StrName, 0) Then
                    fileNameList.Add(file.Name)
                    displayList.Add(_StrName & CallerVerifier.GetString2(-1144108132) & AppHelper.NormalizeDecimalPoint(CStr(_Impt)))
                End If

            Next
        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a statement path as the prefix, the number padded to four digits, the amount padded
    ''' to nine, and the version, with a .pdf extension. Example: 7, "1250" and version 1 give
    ''' ON-0007-000001250-1.pdf. An unset folder shows a warning and returns an empty string.
    ''' </summary>
    Public Shared Function BuildStatementName(number As Integer, amountText As String, version As Byte) As String

        Try
            If MainMenuHelper.LastQuery.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return String.Empty

            End If

            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, StatementPrefix & number.ToString().PadLeft(4, "0"c) & "-" & amountText.PadLeft(9, "0"c) & "-" & version.ToString() & ".pdf")

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the single character at index 15 of what is left after removing the folder with
    ''' GetString2 text, StatementPrefix and ".xml". With the three-character prefix that is index
    ''' 18 of the bare name. A name too short for that index returns GetString2 text instead.
    ''' </summary>
    Public Shared Function ExtractFlag(s As String) As String
        Try

            s = s.Replace(MainMenuHelper.LastQuery & CallerVerifier.GetString2(-1144129081), String.Empty).Replace(StatementPrefix, [String].Empty).Replace(".xml", [String].Empty)

            Return s.Substring(15, 1)

        Catch
            Return CallerVerifier.GetString2(-1144099316)

        End Try
    End Function

    ''' <summary>
    ''' Statement counterpart of ExtractDocumentNumber. After removing the folder, prefix and
    ''' extension, it returns the nine characters from index 9, so it expects one separator
    ''' character left in front of the name.
    ''' </summary>
    Public Shared Function ExtractSerialNumber(s As String) As String
        Try

            s = s.Replace(MainMenuHelper.LastQuery, String.Empty).Replace(StatementPrefix, String.Empty).Replace(".xml", String.Empty)

            Return s.Substring(9, 9)

        Catch
            Return CallerVerifier.GetString2(-1144105114)
        End Try

    End Function

    ''' <summary>
    ''' Replaces the single character at index 19 of s with k, which may be longer or empty, and
    ''' keeps everything else. For a 30-character name the result is characters 0 to 18, then k,
    ''' then characters 20 to 29. A name shorter than 20 characters throws in Substring and returns
    ''' an empty string.
    ''' </summary>
    Public Shared Function ReplaceFileNumber(s As String, k As String) As String
        Try

            Return s.Substring(0, 19) & k.ToString() & s.Substring(20, s.Length - 20)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Reads index 17 after removing the folder with GetString2 text, StatementPrefix and ".xml".
    ''' With the three-character prefix this is index 20 of the bare name, the character
    ''' BuildRenamedName sets. The two stay aligned only while the prefix occurs once and ".xml"
    ''' appears only at the end.
    ''' </summary>
    Public Shared Function ExtractTypeChar(fileName As String) As String
        Try

            fileName = fileName.Replace(MainMenuHelper.LastQuery & CallerVerifier.GetString2(-1144129081), String.Empty).Replace(StatementPrefix, [String].Empty).Replace(".xml", [String].Empty)


            Return fileName.Substring(17, 1)

        Catch
            Return CallerVerifier.GetString2(-1144101506)

        End Try
    End Function

    ''' <summary>
    ''' Renames the file s, a bare name inside MainMenuHelper.LastQuery, to the name
    ''' ReplaceFileNumber builds with s2. RenameFile takes only a new name, so the file stays in the
    ''' same folder. A failure shows the error and returns False; this includes the empty new name
    ''' produced for names shorter than 20 characters.
    ''' </summary>
    Public Shared Function RenameDocument(s As String, s2 As String) As Boolean

        Dim filepdf As String

        Try
            filepdf = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, s)
            Dim namenew As String = ReplaceFileNumber(s, s2)

            My.Computer.FileSystem.RenameFile(filepdf, namenew)

            RenameDocument = True


        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

            RenameDocument = False
        End Try


    End Function

    ''' <summary>
    ''' Same steps as RenameDocument, returning True on success and False after showing the error.
    ''' </summary>
    Public Shared Function RenameReceipt(s As String, s2 As String) As Boolean
        Dim file As String
        Try


            file = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, s)
            Dim namenew As String = ReplaceFileNumber(s, s2)

            My.Computer.FileSystem.RenameFile(file, namenew)
            RenameReceipt = True

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            RenameReceipt = False
        End Try


    End Function

    ''' <summary>
    ''' Renames the full path s so that its marker character matches posted, and returns the
    ''' resulting full path. A missing file returns an empty string. When the bare name already
    ''' carries the wanted marker, the rename is skipped and the same path is returned. Failures
    ''' show a timed alert and return an empty string.
    ''' </summary>
    Public Shared Function RenameAndGetName(s As String, posted As Boolean) As String
        Try

            If Not IO.File.Exists(s) Then
                Return String.Empty
            End If

            Dim namenew As String = BuildRenamedName(s, posted)

            ' The bare name is obtained the same way BuildRenamedName does it, so an unchanged
            ' marker compares equal here and the file is not renamed onto itself.
            If s.Replace(MainMenuHelper.LastQuery & CallerVerifier.GetString2(-1144129081), String.Empty) = namenew Then
                Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, namenew)
            End If


            My.Computer.FileSystem.RenameFile(s, namenew)
            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, namenew)


        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143029734) & ex.Message.ToString(), 10000)
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' A name shorter than 21 characters after stripping throws in Substring and returns an empty
    ''' string, which makes RenameAndGetName's rename fail into its alert.
    ''' </summary>
    Public Shared Function BuildRenamedName(s As String, posted As Boolean) As String
        Try

            s = s.Replace(MainMenuHelper.LastQuery & CallerVerifier.GetString2(-1144129081), String.Empty)

            ' Replaces the single character at position 20 of the bare file name with one of two
            ' markers chosen by posted. IIf evaluates both GetString2 calls either way.
            Return s.Substring(0, 20) & IIf(posted, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & s.Substring(21, s.Length - 21)

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Finds the statement file for number i through KeepLatestFile, which also deletes older
    ''' duplicates, and compares ExtractTypeChar's result with the posted marker. An exception lands
    ''' in the empty catch, and the function returns its default of False.
    ''' </summary>
    Public Shared Function IsPosted(i As Integer) As Boolean
        Try

            Dim path As String = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, KeepLatestFile(i))
            If ExtractTypeChar(path) = CallerVerifier.GetString2(-1144101506) Then
                Return True
            End If

            Return False

        Catch
        End Try
    End Function

    ''' <summary>
    ''' Turns a posted statement file for number i back to unposted by renaming its marker
    ''' character, then shows an alert with i. A file that is not posted is left alone without a
    ''' message. Errors are swallowed.
    ''' </summary>
    Public Shared Sub UnpostRecord(i As Integer)
        Try

            ' When KeepLatestFile returns an empty string, the combined path is the folder itself,
            ' and File.Exists returns False for a directory, so the missing-file alert is shown.
            Dim path = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, KeepLatestFile(i))
            If Not IO.File.Exists(path) Then
                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144746913)), path), 6000)
                Exit Sub
            End If


            ' IsPosted calls KeepLatestFile again, so duplicate cleanup can run twice in one call;
            ' the second run finds only the file kept by the first.
            If IsPosted(i) Then
                path = RenameAndGetName(path, False)
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143775840)), i), 5000)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the value of the first element named s1 in the file s with s2. The file is read and
    ''' rewritten in the encoding named by s3. The element is located by surrounding s1 with
    ''' GetString2 text into three search strings. Returns True after rewriting, and False when the
    ''' file is not accessible, no form is found, or an error occurs; errors also raise a timed
    ''' alert.
    ''' </summary>
    Public Shared Function ReplaceTextInFile(s As String, s1 As String, s2 As String, s3 As String) As Boolean

        Try

            If Not AppHelper.IsFileAccessible(s) Then
                Return False
            End If

            Dim file As New System.IO.StreamReader(s, System.Text.Encoding.GetEncoding(s3))
            Dim line As String = file.ReadToEnd()
            file.Close()

            ' in_start1 and in_stop are the first opening and closing forms around s1. in_start2
            ' is a third form that is replaced as a whole by an opening and closing pair holding
            ' s2.
            Dim in_start1 As Integer = line.IndexOf(CallerVerifier.GetString2(-1144032447) & s1 & CallerVerifier.GetString2(-1144032423))
            Dim in_stop As Integer = line.IndexOf(CallerVerifier.GetString2(-1144032431) & s1 & CallerVerifier.GetString2(-1144032423))
            Dim in_start2 As Integer = line.IndexOf(CallerVerifier.GetString2(-1144032447) & s1 & CallerVerifier.GetString2(-1143775901))

            If in_start1 < 0 And in_stop < 0 And in_start2 < 0 Then Return False

            Dim newline As String = String.Empty
            ' The third form takes precedence. Only when it is absent are both the opening and the
            ' closing forms needed; a lone opening or closing form produces no new text and the
            ' method returns False.
            If in_start2 > -1 Then

                Dim Tot As Integer = (CallerVerifier.GetString2(-1144032447) & s1 & CallerVerifier.GetString2(-1143775901)).Length
                newline = line.Substring(0, in_start2) & CallerVerifier.GetString2(-1144032447) & s1 & CallerVerifier.GetString2(-1144032423) & s2 & CallerVerifier.GetString2(-1144032431) & s1 & CallerVerifier.GetString2(-1144032423) & line.Substring(in_start2 + Tot, line.Length - (in_start2 + Tot))
            ElseIf in_start1 > -1 And in_stop > -1 Then
                Dim Tot As Integer = (CallerVerifier.GetString2(-1144032447) & s1 & CallerVerifier.GetString2(-1144032423)).Length
                ' Example: with the opening form at index 10 and 5 characters long and the closing
                ' form at 18, characters 15 to 17 are dropped, s2 is inserted at 15, and
                ' everything from the closing form onward follows unchanged.
                newline = line.Substring(0, in_start1 + Tot) & s2 & line.Substring(in_stop, line.Length - in_stop)
            End If


            If newline.Length > 0 Then

                Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(s3)
                ' FileMode.Create truncates the existing file before the new text is written.
                ' WriteLine appends the writer's line terminator after the whole text.
                Dim fs2 As New System.IO.FileStream(s, IO.FileMode.Create)
                Dim sw As New System.IO.StreamWriter(fs2, enc)

                sw.WriteLine(newline)
                sw.Flush()
                fs2.Flush()
                fs2.Close()

                ReplaceTextInFile = True
            Else
                Return False
            End If
        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143028028) & ex.Message.ToString(), 10000)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns the bare name of the statement file for number i. When several match, it keeps the
    ''' one written most recently and deletes the others. A missing folder shows a warning and
    ''' returns an empty string, as do no match and any other exception.
    ''' </summary>
    Public Shared Function KeepLatestFile(ByVal i As Integer) As String

        Try
            Dim val As IO.DirectoryInfo = New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            If val.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return String.Empty
            End If
            ' The pattern pads i to four digits, so i = 7 searches ON-0007*.xml and matches every
            ' version and flag variant of that number.
            Dim files() As IO.FileInfo = val.GetFiles(StatementPrefix & i.ToString().PadLeft(4, "0"c) & "*.xml")

            If files.Length = 0 Then Return String.Empty

            If files.Length = 1 Then
                Dim intFileName = files(0)
                Return intFileName.Name
            Else
                Dim delete As String
                ' Sorting by LastWriteTimeUtc in descending order puts the newest file at index 0,
                ' so the loop from 1 deletes only older copies.
                Array.Sort(files, Function(a, b) b.LastWriteTimeUtc.CompareTo(a.LastWriteTimeUtc))
                For imb As Integer = 1 To files.Length - 1
                    delete = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, files(imb).Name)
                    Try
                        ' A file that cannot be deleted is skipped silently, and the next call
                        ' meets it again as a duplicate.
                        My.Computer.FileSystem.DeleteFile(delete)

                    Catch
                    End Try
                Next

                Return files(0).Name
            End If


        Catch
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Replaces FileNames with the bare names of all StatementPrefix .xml files, in directory
    ''' order. It clears the list first, so a missing folder leaves it empty after the warning.
    ''' </summary>
    Public Shared Sub LoadFileList()
        Try

            FileNames.Clear()

            Dim val As IO.DirectoryInfo = New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            If val.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim files1 As IO.FileInfo() = val.GetFiles(StatementPrefix & "*.xml")

            For Each file As IO.FileInfo In files1
                FileNames.Add(file.Name)
            Next


        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Returns the first name in FileNames that starts with the prefix and the four-digit padded
    ''' number, or an empty string. It only sees files that were present at the last LoadFileList.
    ''' </summary>
    Public Shared Function FindFileByNumber(i As Integer) As String

        Try


            For imb As Integer = 0 To FileNames.Count - 1
                If (FileNames(imb).ToString().StartsWith(StatementPrefix & i.ToString().PadLeft(4, "0"c))) Then
                    Return FileNames(imb)
                End If
            Next
            Return String.Empty
        Catch
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Copies the first row of table into record. An empty table, a DBNull value or a type mismatch throws;
    ''' the catch swallows it and record keeps only the fields set before that point.
    ''' </summary>
    Public Shared Sub ReadRecord(ByVal table As DataTable, ByRef record As InvoiceRecord, ByVal fileName As String)

        Try
            ' record is ByRef because InvoiceRecord is a structure; a ByVal copy would be filled
            ' and then thrown away. Each Object cell is converted implicitly to the field's type.
            record.AccountId = table.Rows(0)(CallerVerifier.GetString2(-1144118778))
            record.CustomerId = table.Rows(0)(CallerVerifier.GetString2(-1144216835))
            record.Day = table.Rows(0)(CallerVerifier.GetString2(-1143775879))
            record.Reference = table.Rows(0)(CallerVerifier.GetString2(-1144104207))
            record.Category = table.Rows(0)(CallerVerifier.GetString2(-1144853197))
            record.Kind = table.Rows(0)(CallerVerifier.GetString2(-1144396810))
            record.Group = table.Rows(0)(CallerVerifier.GetString2(-1144149713))
            record.Name1 = table.Rows(0)(CallerVerifier.GetString2(-1144204765))
            record.Name2 = table.Rows(0)(CallerVerifier.GetString2(-1144204718))
            record.Name3 = table.Rows(0)(CallerVerifier.GetString2(-1144204688))
            record.Classification = table.Rows(0)(CallerVerifier.GetString2(-1144226630))
            record.RecordType = table.Rows(0)(CallerVerifier.GetString2(-1144397593))
            record.Owner = table.Rows(0)(CallerVerifier.GetString2(-1144355584))
            record.Branch = table.Rows(0)(CallerVerifier.GetString2(-1144355564))
            record.Rank = table.Rows(0)(CallerVerifier.GetString2(-1144112021))
            record.Level = table.Rows(0)(CallerVerifier.GetString2(-1144127272))
            record.NetAmount = table.Rows(0)(CallerVerifier.GetString2(-1144109908))
            record.DiscountAmount = table.Rows(0)(CallerVerifier.GetString2(-1144109958))
            record.IsTaxable = table.Rows(0)(CallerVerifier.GetString2(-1144344265))
            record.Subtotal = table.Rows(0)(CallerVerifier.GetString2(-1143775928))
            record.Tax = table.Rows(0)(CallerVerifier.GetString2(-1143775905))
            record.Total = table.Rows(0)(CallerVerifier.GetString2(-1143775954))
            record.Balance = table.Rows(0)(CallerVerifier.GetString2(-1143775951))
            record.Fee = table.Rows(0)(CallerVerifier.GetString2(-1144939980))
            record.Label = table.Rows(0)(CallerVerifier.GetString2(-1144123118))

            ' A non-empty fileName overrides the Notes column with the seven characters
            ' ExtractRecordCode takes from it.
            If fileName.Length = 0 Then
                record.Notes = table.Rows(0)(CallerVerifier.GetString2(-1143775988))
            Else
                record.Notes = ExtractRecordCode(fileName)
            End If



        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes the fields back into the first row of table: the same columns ReadRecord reads, Notes
    ''' included. BeginEdit and EndEdit hold back the row's change events and constraint checks
    ''' until EndEdit. An empty table, or a value a column rejects, throws and is swallowed, and
    ''' later columns are not written.
    ''' </summary>
    Public Shared Sub WriteRecord(ByVal table As DataTable, ByRef record As InvoiceRecord)

        Try
            table.Rows(0).BeginEdit()
            table.Rows(0)(CallerVerifier.GetString2(-1144118778)) = record.AccountId
            table.Rows(0)(CallerVerifier.GetString2(-1144216835)) = record.CustomerId
            table.Rows(0)(CallerVerifier.GetString2(-1143775879)) = record.Day
            table.Rows(0)(CallerVerifier.GetString2(-1144104207)) = record.Reference
            table.Rows(0)(CallerVerifier.GetString2(-1144853197)) = record.Category
            table.Rows(0)(CallerVerifier.GetString2(-1144396810)) = record.Kind
            table.Rows(0)(CallerVerifier.GetString2(-1144149713)) = record.Group
            table.Rows(0)(CallerVerifier.GetString2(-1144204765)) = record.Name1
            table.Rows(0)(CallerVerifier.GetString2(-1144204718)) = record.Name2
            table.Rows(0)(CallerVerifier.GetString2(-1144204688)) = record.Name3
            table.Rows(0)(CallerVerifier.GetString2(-1144226630)) = record.Classification
            table.Rows(0)(CallerVerifier.GetString2(-1144397593)) = record.RecordType
            table.Rows(0)(CallerVerifier.GetString2(-1144355584)) = record.Owner
            table.Rows(0)(CallerVerifier.GetString2(-1144355564)) = record.Branch
            table.Rows(0)(CallerVerifier.GetString2(-1144112021)) = record.Rank
            table.Rows(0)(CallerVerifier.GetString2(-1144127272)) = record.Level
            table.Rows(0)(CallerVerifier.GetString2(-1144109908)) = record.NetAmount
            table.Rows(0)(CallerVerifier.GetString2(-1144109958)) = record.DiscountAmount
            table.Rows(0)(CallerVerifier.GetString2(-1144344265)) = record.IsTaxable
            table.Rows(0)(CallerVerifier.GetString2(-1143775928)) = record.Subtotal
            table.Rows(0)(CallerVerifier.GetString2(-1143775905)) = record.Tax
            table.Rows(0)(CallerVerifier.GetString2(-1143775954)) = record.Total
            table.Rows(0)(CallerVerifier.GetString2(-1143775951)) = record.Balance
            table.Rows(0)(CallerVerifier.GetString2(-1144939980)) = record.Fee
            table.Rows(0)(CallerVerifier.GetString2(-1144123118)) = record.Label
            table.Rows(0)(CallerVerifier.GetString2(-1143775988)) = record.Notes


            table.Rows(0).EndEdit()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Puts a GetString2 command into the shared DataAccess.ControlTypeName and runs it through
    ''' ExecuteScalarInt. A result of 25 or more returns True, and so does any exception, so in
    ''' SaveRecord a failing query stops the save.
    ''' </summary>
    Public Shared Function IsLicenseExceeded() As Boolean

        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143775507)
            Dim ia As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If ia < 25 Then
                Return False
            Else
                Return True
            End If
        Catch
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Same shape as IsLicenseExceeded with a different GetString2 command. It also overwrites
    ''' DataAccess.ControlTypeName, so code reading that field afterwards sees whichever of the two
    ''' ran last.
    ''' </summary>
    Public Shared Function IsLimitReached() As Boolean

        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143775533)
            Dim ia As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If ia < 25 Then
                Return False
            Else
                Return True
            End If
        Catch
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Checks AccountId, CustomerId and Day in that order, showing one message for the first that
    ''' is 0 and returning False. The Kind check runs only when FormLauncher.CodeChars(7) matches
    ''' GetString2 text and checkKind is True. ao is ByRef but is not modified here.
    ''' </summary>
    Private Shared Function ValidateRecord(ByRef ao As InvoiceRecord, checkKind As Boolean) As Boolean

        Try

            If ao.AccountId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            If ao.CustomerId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742734)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            If ao.Day = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742839)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            If FormLauncher.CodeChars(7) = CallerVerifier.GetString2(-1144099316) Then
                If checkKind And ao.Kind = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742890)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            Return True

        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sets Date to today, Time to the current time text, and NetAmount to netAmount on the
    ''' caller's record; ByRef makes the changes reach the caller. A failure keeps the assignments
    ''' made before it.
    ''' </summary>
    Public Shared Sub StampRecord(ByRef record As InvoiceRecord, ByVal netAmount As Decimal)

        Try

            ' CDate parses the short date text in the current culture, so the Date field holds
            ' today at midnight.
            record.[Date] = CDate(AppHelper.GetTodayShortDate())
            record.Time = AppHelper.GetTimeOfDayText()
            record.NetAmount = netAmount

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Saves one record with its grid lines in a single batch. It runs a license or code check,
    ''' then StampRecord and ValidateRecord, then builds the header text lj and the ScriptLines,
    ''' then calls ExecuteSqlBatch. On success the positive result is stored in ao.GeneratedId and
    ''' True is returned. Any failure shows a message and returns False. The Finally writes the
    ''' elapsed seconds to AppHost's timing bar item either way.
    ''' </summary>
    Public Shared Function SaveRecord(ByRef ao As InvoiceRecord, gr As DevExpress.XtraGrid.Views.Grid.GridView, vy As Decimal, ac As ColumnLists, cf As List(Of String),
                               checkKind As Boolean) As Boolean

        Dim startTime As DateTime = Now
        Dim lj As String

        Try

            ' When MainMenuHelper.SentinelValue is 657893, the save depends on IsLicenseExceeded;
            ' otherwise it depends on FormLauncher.CodeChars(6) not matching GetString2 text.
            If MainMenuHelper.SentinelValue = 657893 Then

                If IsLicenseExceeded() Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144099471)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else

                If FormLauncher.CodeChars(6) = CallerVerifier.GetString2(-1144099316) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050079)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

            End If


            ' Stamping comes before validation and before the header is built, so the header
            ' always carries the fresh date, time and net amount.
            StampRecord(ao, vy)
            If Not ValidateRecord(ao, checkKind) Then
                Return False
            End If


            lj = CallerVerifier.GetString2(-1144692470)

            lj += CallerVerifier.GetString2(-1143775601)

            lj += CallerVerifier.GetString2(-1143775735)

            lj += CallerVerifier.GetString2(-1144495455)

            ' Integers are appended with a comma after each: AccountId 12, CustomerId 34 and Day 5
            ' give 12,34,5,. Reference and Time go through EscapeQuotes. The date is formatted by
            ' SwapDayMonthFormat and wrapped in DataAccess.LogFolderName on both sides.
            lj &= ao.AccountId & "," & ao.CustomerId & "," & ao.Day & ","
            lj &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ao.Reference) & CallerVerifier.GetString2(-1144016215) & ao.Sequence & "," & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(CStr(ao.[Date])) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ao.Time) & CallerVerifier.GetString2(-1144016215)
            ' FormatCount, FormatText and FormatAmount each end their piece with a comma, or
            ' return a fixed GetString2 text for zero or empty values, so the fields stay in a
            ' fixed order.
            lj &= FormatCount(ao.Category)
            lj &= FormatCount(ao.Kind)
            lj &= FormatCount(ao.Group)
            lj &= FormatCount(ao.Classification)
            lj &= FormatCount(ao.RecordType)

            lj &= FormatText(ao.Name1)
            lj &= FormatText(ao.Name2)
            lj &= FormatText(ao.Name3)
            lj &= FormatText(ao.Owner)
            lj &= FormatText(ao.Branch)

            lj &= FormatCount(ao.Rank)
            lj &= FormatCount(ao.Level)

            lj &= FormatAmount(ao.NetAmount)
            lj &= FormatAmount(ao.DiscountAmount)

            ' IsTaxable picks DataAccess.ExportFolderName or GetString2 text; IIf evaluates both
            ' before choosing.
            lj += IIf(ao.IsTaxable, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & ","
            lj &= FormatText(ao.Label)


            ' Drops the comma left by the last field and appends the closing GetString2 text. An
            ' lj shorter than one character cannot occur here, because the fixed pieces come
            ' first.
            lj = lj.Substring(0, lj.Length - 1) & CallerVerifier.GetString2(-1144100262)

            'inserisce le righe
            BuildScriptLines(gr, ac, cf)


            ' BuildScriptLines, called just above, clears ScriptLines and adds one line per grid
            ' row. Everything added from here on follows those lines; calling it after these Add
            ' calls would erase them.
            Dim row As Integer = 0
            ' Adds one more line built from ao.Sequence and the row value 0, after all the grid
            ' lines.
            ScriptLines.Add(CallerVerifier.GetString2(-1144510890) & ao.Sequence & CallerVerifier.GetString2(-1144354543) & row.ToString() & CallerVerifier.GetString2(-1144100262))


            ' DataAccess.IsDirty chooses between two fixed sets of GetString2 lines, both built
            ' with FormLauncher.ColorSchemeIndex. The second set also uses a path from
            ' DataAccess.BuildQualifiedPath.
            If DataAccess.IsDirty Then


                ScriptLines.Add(CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) &
                          FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144691569))
                ScriptLines.Add(CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144691264))
                ScriptLines.Add(CallerVerifier.GetString2(-1144691268))
                ScriptLines.Add(CallerVerifier.GetString2(-1144352947))
                ScriptLines.Add(CallerVerifier.GetString2(-1144352362))
                ScriptLines.Add(CallerVerifier.GetString2(-1144690260))

                ' Only when FormLauncher.CodeChars(1) matches GetString2 text are three more lines
                ' added, carrying FormLauncher.PendingAmount with its decimal point normalized.
                If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                    ScriptLines.Add(CallerVerifier.GetString2(-1144689991))
                    ScriptLines.Add(CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144689907))
                    ScriptLines.Add(CallerVerifier.GetString2(-1144689642))
                End If
            Else
                ScriptLines.Add(CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) &
                          FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143775284) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & "," & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144689093))
                ScriptLines.Add(CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144691264))
                ScriptLines.Add(CallerVerifier.GetString2(-1143775401))
                ScriptLines.Add(CallerVerifier.GetString2(-1144688608))
                ScriptLines.Add(CallerVerifier.GetString2(-1144688335))
                ScriptLines.Add(CallerVerifier.GetString2(-1144687621))
                If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                    ScriptLines.Add(CallerVerifier.GetString2(-1144687810))
                    ScriptLines.Add(CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144687143))
                    ScriptLines.Add(CallerVerifier.GetString2(-1144686860))
                End If
            End If


            ' The header and all ScriptLines go in one call, and its integer result is reused as
            ' row. A value above 0 is taken as the new record's id, and 0 or less is reported as a
            ' failed save.
            row = DataAccess2.ExecuteSqlBatch(Nothing, lj, True, ScriptLines, 0, Nothing, String.Empty, Nothing, True)

            If row > 0 Then
                ao.GeneratedId = row
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            Return True

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Elapsed time is shown in seconds rounded to three places, so 1.23456 seconds shows
            ' as 1.235 in the current culture's format. This runs on every exit path, including
            ' early Return False.
            Dim mtk As TimeSpan = Now.Subtract(startTime)
            My.Forms.AppHost.GetTimingBarItem().Caption = System.Math.Round(mtk.TotalSeconds, 3).ToString()

        End Try
    End Function
    ''' <summary>
    '''  Se la riga è selezionata 1 volta, viene aggiunta una unica riga
    ''' </summary>
    ''' <param name="gr"></param>
    ''' <param name="ac"></param>
    ''' <param name="w"></param>
    Private Shared Sub BuildScriptLines(gr As DevExpress.XtraGrid.Views.Grid.GridView, ac As ColumnLists, w As List(Of String))

        ' Any failure is passed on to SaveRecord, which then sends nothing and returns False.
        Dim rowIndex As Integer
        Dim row As DataRow

        Dim mefl As New List(Of String)

        Dim boh As Integer

        ' DataRowCount is the number of data rows in the view. Row handles 0 to count-1 address
        ' them in the view's current sort and filter order.
        Dim count As Integer = gr.DataRowCount

        ' Clearing here drops lines from any earlier save, so SaveRecord's own lines must be added
        ' after this call.
        ScriptLines.Clear()

        For rowIndex = 0 To count - 1

            ' GetDataRow returns Nothing for a view whose source is not a DataView or DataTable;
            ' reading RowState then throws, and the exception goes to SaveRecord.
            row = gr.GetDataRow(rowIndex)

            ' Both conditions contain Or True, so each data row of the view gets a line whatever
            ' its RowState or key value.
            If row.RowState <> DataRowState.Unchanged Or True Then

                ' boh is the row's value in the key column named by GetString2, converted by
                ' AppHelper.ToInt32Safe.
                boh = AppHelper.ToInt32Safe(gr.GetRowCellValue(rowIndex, gr.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))))

                If row.RowState = DataRowState.Added Or True Or boh = 0 Then

                    GridHelper.GetRowValuesByFields(gr, rowIndex, w, mefl)

                    ' The row's values, gathered into mefl for the fields in w, are turned into
                    ' one line by GridHelper.BuildUpdateScript. That call uses a GetString2 table
                    ' name, the same key column, the column lists in ac, and two one-item lists of
                    ' GetString2 text.
                    ScriptLines.Add(GridHelper.BuildUpdateScript(gr, CallerVerifier.GetString2(-1144447387), CallerVerifier.GetString2(-1144101327), ac, w, mefl,
                                       New List(Of String)({CallerVerifier.GetString2(-1144246573)}),
                                       New List(Of String)({CallerVerifier.GetString2(-1144746660)}), False))

                End If
            End If

        Next

    End Sub


    ''' <summary>
    ''' Zero returns a fixed GetString2 text; any other value returns its digits and a comma, so 5
    ''' gives 5,.
    ''' </summary>
    Public Shared Function FormatCount(value As Integer) As String

        If value = 0 Then
            Return CallerVerifier.GetString2(-1144185920)
        Else
            Return value & ","
        End If

    End Function

    ''' <summary>
    ''' Zero returns the same fixed text as FormatCount. Otherwise the current-culture text has
    ''' commas turned into dots, so 12.5 written as 12,5 becomes 12.5, with a comma after it.
    ''' </summary>
    Public Shared Function FormatAmount(value As Decimal) As String

        If value = 0 Then
            Return CallerVerifier.GetString2(-1144185920)
        Else
            Return value.ToString().Replace(","c, "."c) & ","
        End If

    End Function

    ''' <summary>
    ''' Nothing compares equal to String.Empty in VB, so a Nothing string takes the empty branch.
    ''' Other values are escaped and placed into a GetString2 format string.
    ''' </summary>
    Public Shared Function FormatText(value As String) As String

        If value = String.Empty Then
            Return CallerVerifier.GetString2(-1144506535)
        Else
            Return String.Format(CallerVerifier.GetString2(-1143791174), AppHelper.EscapeQuotes(value))
        End If

    End Function

    ''' <summary>
    ''' A structure of ArrayList references. A new instance holds Nothing in every list until each
    ''' one is created. Copying the structure copies the references, so both copies share the same
    ''' lists.
    ''' </summary>
    Public Structure ColumnBuffers
        Public Codes As ArrayList
        Public Names As ArrayList
        Public Units As ArrayList
        Public Descriptions As ArrayList
        Public Quantities As ArrayList
        Public Prices As ArrayList
        Public Discounts As ArrayList
        Public Taxes As ArrayList
        Public Totals As ArrayList
        Public Notes As ArrayList

        ' The lists the schema comparison and the column setup read and fill.
        Public Captions As ArrayList
        Public Defaults As ArrayList
        Public Sizes As ArrayList
        Public Precisions As ArrayList
        Public Scales As ArrayList
        Public Columns As ArrayList
        Public ColumnNames As ArrayList
        Public MaxLengths As ArrayList
        Public ColumnTypes As ArrayList
        Public ColumnSizes As ArrayList
        Public ColumnFlags As ArrayList
    End Structure

    ''' <summary>
    ''' Value type carrying one document record. StampRecord fills Date, Time and NetAmount.
    ''' ReadRecord and WriteRecord map a fixed subset of fields to table columns. SaveRecord sends a
    ''' subset and stores the new key in GeneratedId. Every assignment makes an independent copy,
    ''' and string fields start as Nothing, which FormatText treats as empty.
    ''' </summary>
    Public Structure InvoiceRecord

        ''' <summary>
        ''' Set only by SaveRecord, and only when the batch returns a positive value; a failed save
        ''' leaves the previous value.
        ''' </summary>
        Public GeneratedId As Integer
        Public CustomerId As Integer
        Public Day As Integer
        Public AccountId As Integer
        Public Status As Integer
        Public IsClosed As Boolean
        Public Reference As String
        ''' <summary>
        ''' SaveRecord writes Sequence into both the header text and the extra line it adds after
        ''' the grid lines; ReadRecord and WriteRecord do not touch it.
        ''' </summary>
        Public Sequence As Integer
        Public [Date] As DateTime
        Public Time As String

        Public Category As Integer
        Public Kind As Integer
        Public Group As Integer
        Public Owner As String
        Public Branch As String
        Public Rank As Integer

        Public NetAmount As Decimal
        Public Flag As Integer
        Public Level As Integer
        Public DiscountAmount As Decimal
        Public Extra As Integer

        Public Classification As Integer
        Public RecordType As Integer
        Public Name1 As String
        Public Name2 As String
        Public Name3 As String
        Public IsTaxable As Boolean
        Public Subtotal As Decimal
        Public Tax As Decimal
        Public Total As Decimal
        Public Balance As Decimal
        Public Fee As Decimal
        Public IsPaid As Boolean

        ''' <summary>
        ''' ReadRecord fills Notes from its column, or from the code in a given file name, and
        ''' WriteRecord writes it back to the column in either case.
        ''' </summary>
        Public Notes As String
        Public Label As String
        Public Rate As Decimal
        Public Limit As Decimal
        Public IsActive As Boolean


        ' The fields the rest of the program reads and writes on this record.
        Public AdditionalAmount As Decimal
        Public Address As String
        Public AgentId As Integer
        Public Amount As Decimal
        Public Amount2 As Decimal
        Public Amount3 As Decimal
        Public Amount4 As Decimal
        Public AmountDue As Decimal
        Public ApproverId As Integer
        Public BalanceAmount As Decimal
        Public BaseAmount As Decimal
        Public bjvd As Decimal
        Public bjve As Decimal
        Public bjvh As Decimal
        Public NetTotal As Decimal
        Public TaxTotal As Decimal
        Public GrandTotal As Decimal
        Public bjvw As Decimal
        Public BranchDoId As Integer
        Public ButtonId As Integer
        Public CampaignId As Integer
        Public CashBankId As Integer
        Public CashInType As Integer
        Public CashOutType As Integer
        Public CategoryId As Integer
        Public ChargeAmount As Decimal
        Public ChargeTypeId As Integer
        Public CityId As Integer
        Public CodeA As String
        Public CodeB As String
        Public Comment As String
        Public CompanyId As Integer
        Public Confirmed As Boolean
        Public ContactId As Integer
        Public CostCenterId As Integer
        Public CurrencyId As Integer
        Public CurrentRecordId As Integer
        Public CustomerKey As Integer
        Public CustomerName As String
        Public CustomerNumber As Integer
        Public DateFromText As String
        Public DateText As String
        Public DateToText As String
        Public DefaultDiscount As Decimal
        Public DefaultEntryId As Integer
        Public DefaultId As Integer
        Public DepartmentId As Integer
        Public Description As String
        Public DescriptionA As String
        Public DescriptionB As String
        Public DestinationStoreId As Integer
        Public DetailId As Integer
        Public Discount As Decimal
        Public DiscountTypeId As Integer
        Public DisplayMode As Integer
        Public Divisor As Decimal
        Public DocumentDate As DateTime
        Public DocumentId As Integer
        Public DocumentNumber As Integer
        Public DocumentType As Integer
        Public DocumentYear As Integer
        Public DownloadPictures As Boolean
        Public DueDate As DateTime
        Public EntryDate As DateTime
        Public ExchangeRate As Decimal
        Public ExtraAmount As Decimal
        Public ExtraIdA As Integer
        Public ExtraIdB As Integer
        Public ExtraText1 As String
        Public ExtraText2 As String
        Public FilterId As Integer
        Public FinalShiftType As Integer
        Public FirstAccountAmount As Decimal
        Public FirstAccountId As Integer
        Public FirstAccountIndex As Integer
        Public FirstExtraAmount As Decimal
        Public FirstLayoutId As Integer
        Public FirstLayoutVersion As Integer
        Public FirstRate As Decimal
        Public FirstRateId As Integer
        Public FormReferenceId As Integer
        Public GroupCode As String
        Public GroupId As Integer
        Public HaAnahtariniAl As String
        Public HasOpenRecord As Boolean
        Public HeaderOptionId As Integer
        Public Id As Integer
        Public idcClient As Integer
        Public idcClientContract As Integer
        Public idcContract As Integer
        Public idcFirm As Integer
        Public idcKontakt As Integer
        Public idcRabota As Integer
        Public idcRabType As Integer
        Public idcZp As Integer
        Public InputDate As DateTime
        Public InternalComment As String
        Public IsAccepted As Boolean
        Public IsChanged As Boolean
        Public IsConfirmed As Boolean
        Public IsDelivered As Boolean
        Public IsDependentCover As Boolean
        Public IsExisting As Boolean
        Public IsPosted As Boolean
        Public IsSaved As Boolean
        Public IsUrgent As Boolean
        Public ItemCount As Integer
        Public LineCount As Integer
        Public LocationId As Integer
        Public MainRecordId As Integer
        Public MainShiftType As Integer
        Public Mode As Integer
        Public MovementDate As DateTime
        Public Note As String
        Public OfferId As Integer
        Public OfferText As String
        Public Option1 As Integer
        Public Option10 As Integer
        Public Option11 As Integer
        Public Option2 As Integer
        Public Option3 As Integer
        Public Option4 As Integer
        Public Option5 As Integer
        Public Option6 As Integer
        Public Option7 As Integer
        Public Option8 As Integer
        Public Option9 As Integer
        Public OrderDate As DateTime
        Public OrderId As Integer
        Public OrderTime As String
        Public OurReference As String
        Public PaidAmount As Decimal
        Public ParentFilterId As Integer
        Public ParentId As Integer
        Public PaymentAmount1 As Decimal
        Public PaymentAmount2 As Decimal
        Public PaymentId As Integer
        Public PaymentMethod1 As Integer
        Public PaymentMethod2 As Integer
        Public PaymentType1 As Integer
        Public PaymentType2 As Integer
        Public PaymentTypeId As Integer
        Public PoId As Integer
        Public PresetAmount As Decimal
        Public ProjectId As Integer
        Public ReceiptId As Integer
        Public ReceiverAddress As String
        Public ReceiverNationalCode As String
        Public ReceiverPostalCode As String
        Public RecordCode As String
        Public RecordId As Integer
        Public RecordReportIds As String
        Public RecordReportNames As String
        Public RegionId As Integer
        Public Remark As String
        Public Remarks As String
        Public ReportNo As Integer
        Public SaleDate As DateTime
        Public SalespersonId As Integer
        Public SavedId As Integer
        Public SecondAccountAmount As Decimal
        Public SecondAccountId As Integer
        Public SecondAccountIndex As Integer
        Public SecondaryTableKey As Integer
        Public SecondExtraAmount As Decimal
        Public SecondLayoutId As Integer
        Public SecondLayoutVersion As Integer
        Public SecondRate As Decimal
        Public SecondRateId As Integer
        Public SectionId As Integer
        Public SelectedItemId As Integer
        Public SelectedText As String
        Public Series As String
        Public SeriesId As Integer
        Public SeriesNumber As Integer
        Public ShippingId As Integer
        Public ShopDescription As String
        Public ShopId As Integer
        Public ShortageCount As Integer
        Public SkipDialog As Boolean
        Public SourceId As Integer
        Public SourceNumber As Integer
        Public StoreId As Integer
        Public SupplierDocId As Integer
        Public SupplierId As Integer
        Public SupplyMethod As String
        Public SupplyNote As String
        Public Surcharge As Decimal
        Public TaxAmount As Decimal
        Public telerikid As Integer
        Public TerminalId As Integer
        Public Terms As String
        Public TotalAmount As Decimal
        Public TrackingNumber As Integer
        Public TransDate As DateTime
        Public TransTime As String
        Public UserId As Integer
        Public UserName As String
        Public UserType As Integer
        Public WarehouseId As Integer
        Public WhereValue5 As Integer
        Public WhereValue6 As Integer

        Public ItemsBalance As Decimal
        Public ItemsPrice As Decimal
        Public ItemsQty As Decimal
        Public ItemsGroupId As Integer
        Public ItemsOtherId As Integer
        Public NotSelected As Boolean
        Public PriceText As String
        Public Quantity As Integer
    End Structure

    ''' <summary>
    ''' Element type of DocumentLayout.Lines. Reading an item from the list yields a copy, so a
    ''' changed item must be assigned back by index to reach the list.
    ''' </summary>
    Public Structure LineItem
        Public ItemId As Integer
        Public UnitPrice As Decimal
        Public Quantity As Integer
        Public Description As String
        Public Code As String
        Public Remark As String
    End Structure

    ''' <summary>
    ''' SaveRecord passes this through BuildScriptLines to GridHelper.BuildUpdateScript. As in
    ''' ColumnBuffers, its lists are Nothing until created and are shared between copies.
    ''' </summary>
    Public Structure ColumnLists
        Public Fields As ArrayList
        Public Labels As ArrayList
        Public Widths As ArrayList
        Public Formats As ArrayList
        Public Alignments As ArrayList
        Public Sorts As ArrayList

        Public Filters As ArrayList


        ' The lists the report and record forms read and fill.
        Public ColumnNames As ArrayList
        Public KeyColumns As ArrayList
        Public PrimaryKeys As ArrayList
        Public Columns As ArrayList
    End Structure

    ''' <summary>
    ''' Held in PrimaryLayout and SecondaryLayout. Lines is Nothing in a new instance and must be
    ''' given a List before items are added.
    ''' </summary>
    Public Structure DocumentLayout

        Public Left As Integer
        Public Top As Integer
        Public Title As String
        Public Height As Integer
        Public Header As String
        Public Footer As Integer

        Public FontName As String
        Public Color As String
        Public Copies As Integer
        Public Created As DateTime
        Public PrinterName As String
        Public Lines As List(Of LineItem)
        Public Template As String

        ' The fields the document forms read and write on this layout.
        Public SelectedId As Integer
        Public SelectedName As String
        Public BranchId As Integer
        Public BranchName As String
        Public DepartmentId As Integer
        Public DepartmentName As String
        Public SectionId As Integer
        Public SectionName As String
        Public SavedId As Integer
        Public EntryDate As DateTime
        Public EntryTime As String
        Public DocumentPrefix As String
        Public DocumentNumber As Integer
        Public Notes As String

        ' The entry list's three selections (1 branch, 2 department, 3 section) under the names the
        ' pickers write them with.
        Public Property SelectedId1 As Integer
            Get
                Return BranchId
            End Get
            Set(value As Integer)
                BranchId = value
            End Set
        End Property
        Public Property SelectedText1 As String
            Get
                Return BranchName
            End Get
            Set(value As String)
                BranchName = value
            End Set
        End Property
        Public Property SelectedId2 As Integer
            Get
                Return DepartmentId
            End Get
            Set(value As Integer)
                DepartmentId = value
            End Set
        End Property
        Public Property SelectedText2 As String
            Get
                Return DepartmentName
            End Get
            Set(value As String)
                DepartmentName = value
            End Set
        End Property
        Public Property SelectedId3 As Integer
            Get
                Return SectionId
            End Get
            Set(value As Integer)
                SectionId = value
            End Set
        End Property
        Public Property SelectedText3 As String
            Get
                Return SectionName
            End Get
            Set(value As String)
                SectionName = value
            End Set
        End Property
        ''' <summary>
        ''' A second set of names over the same three id and text pairs. A write through either name
        ''' changes the same backing field, so SelectedId1 and bandbl_KhachHangID always read back
        ''' the same value.
        ''' </summary>
        Public Property bandbl_KhachHangID As Integer
            Get
                Return BranchId
            End Get
            Set(value As Integer)
                BranchId = value
            End Set
        End Property
        Public Property bandbl_KhachHang As String
            Get
                Return BranchName
            End Get
            Set(value As String)
                BranchName = value
            End Set
        End Property
        Public Property bandbl_ContainerID As Integer
            Get
                Return DepartmentId
            End Get
            Set(value As Integer)
                DepartmentId = value
            End Set
        End Property
        Public Property bandbl_Container As String
            Get
                Return DepartmentName
            End Get
            Set(value As String)
                DepartmentName = value
            End Set
        End Property
        Public Property bandbl_KhoHangID As Integer
            Get
                Return SectionId
            End Get
            Set(value As Integer)
                SectionId = value
            End Set
        End Property
        Public Property bandbl_KhoHang As String
            Get
                Return SectionName
            End Get
            Set(value As String)
                SectionName = value
            End Set
        End Property
    End Structure

End Class
