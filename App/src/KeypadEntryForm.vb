' Numeric keypad dialog that edits two decimal values and writes them into the focused row of the
' main form's items grid. A pair of check boxes that are kept opposite chooses which value is
' being edited. Keypad buttons build text in DisplayBox through addtxt. Switching the check boxes
' first saves the displayed text into the value being left (pashpla or zarib), then checksm loads
' the other value. The valid flag blocks those saves while Load runs and while the handlers flip
' the boxes in code; OK saves the current entry and calls ApplyToGridAndClose.
Imports DevExpress.XtraEditors

Public NotInheritable Class KeypadEntryForm

#Region "Variable"
    Private edittype As Integer
    Private dt As String
    Private idd As Integer
    Private clicLable As TextEdit
    Private pash, aval As Decimal
    Private clickButton As SimpleButton
    Private pshpt As String
    Private pshcm As String
    ''' <summary>
    ''' Set by checksm after it loads a value into DisplayBox, so the next key press replaces that
    ''' text instead of appending to it; addtxt clears the flag.
    ''' </summary>
    Private dte As Boolean = False
    Private typede As String
    Private typesar As String
    Private pashhmt, avalhmt As Decimal
    ''' <summary>
    ''' While True, pashpla and zarib return without reading DisplayBox. It starts True so nothing
    ''' is parsed during Load, and Load sets it to False only at the end.
    ''' </summary>
    Private valid As Boolean = True
    ''' <summary>
    ''' False until the first key press, which empties whatever Load or spl2 put in the display
    ''' before appending; nothing resets it afterwards.
    ''' </summary>
    Private ic As Boolean = False
    ''' <summary>
    ''' The constructor puts a and b in both the originals (aval, pash) and the working copies
    ''' (avalhmt, pashhmt); only the working copies are edited and written to the grid. g becomes
    ''' both the caption and typesar, and caltype goes untranslated to ModeLabel and translated to
    ''' typede.
    ''' </summary>
    Public Sub New(ByVal g As String, Optional ByVal t As Integer = 0, Optional ByVal r As String = "",
                   Optional ByVal caltype As String = "", Optional ByVal id As Integer = 0,
                   Optional ByVal label As TextEdit = Nothing, Optional ByVal a As Decimal = 0,
                   Optional ByVal b As Decimal = 0, Optional ByVal ClButton As SimpleButton = Nothing)
        InitializeComponent()
        typede = TranslationModule.Translate(caltype)
        typesar = g
        Me.Text = g
        idd = id
        edittype = t
        dt = r
        ModeLabel.Text = caltype
        clicLable = label
        aval = a
        pash = b
        avalhmt = a
        pashhmt = pash
        clickButton = ClButton

    End Sub
#End Region

#Region "Control"

#Region "0123456789"
    Private Sub KeypadR2C1Button_Click(sender As Object, e As EventArgs) Handles KeypadR2C1Button.Click
        addtxt(CallerVerifier.GetString2(-1144033896))
    End Sub

    Private Sub KeypadR1C2Button_Click(sender As Object, e As EventArgs) Handles KeypadR1C2Button.Click
        addtxt(CallerVerifier.GetString2(-1144033397))
    End Sub

    Private Sub KeypadR4C1Button_Click(sender As Object, e As EventArgs) Handles KeypadR4C1Button.Click
        addtxt(CallerVerifier.GetString2(-1144099316))
    End Sub

    Private Sub KeypadR4C2Button_Click(sender As Object, e As EventArgs) Handles KeypadR4C2Button.Click
        addtxt(CallerVerifier.GetString2(-1144066343))
    End Sub
#End Region
    Private Sub addtxt(ByVal m As String)
        Try
            ' This runs before the checks below, so text loaded by checksm is dropped and never
            ' tested or appended to.
            If dte = True Then
                DisplayBox.Text = String.Empty
                dte = False
            End If

            ' The KeypadR4C2Button string can appear only once; a second press is ignored.
            If m = CallerVerifier.GetString2(-1144066343) Then
                If DisplayBox.Text.Contains(CallerVerifier.GetString2(-1144066343)) Then
                    Exit Sub
                End If
            Else
                ' Any other key replaces a display that holds exactly the KeypadR4C1Button string,
                ' e.g. that string followed by a key gives just the key.
                If DisplayBox.Text = CallerVerifier.GetString2(-1144099316) Then
                    DisplayBox.Text = String.Empty
                End If
            End If
            If ic = False Then
                DisplayBox.Text = String.Empty
                ic = True
            End If

            DisplayBox.Text += m
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_Closem_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub SamBox_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' The mode check box state is saved under the same key that Load restores, so the
            ' dialog reopens in the last mode; bounds are saved in Finally even if this fails.
            AppHelper.SaveCheckEditFlag(SecondValueCheck, CallerVerifier.GetString2(-1142154260))
        Catch ex As Exception
        Finally
            FormLauncher.SaveFormBounds(Me)

        End Try
    End Sub

    Private Sub SamBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 525, 550)

            Try
                LookupButton.Visible = False
                ' And evaluates both settings; a value that cannot convert lands in the inner
                ' Catch, which shows the alert and leaves the button hidden.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059763), String.Empty).ToString.Length > 0 And Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059717), -1)) > -1 Then
                    LookupButton.Visible = True
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

            If edittype > 0 Then
                CountBox.Text = edittype
                ' edittype is an Integer, so only digits are placed between the two query
                ' fragments.
                CodeBox.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142154278) & edittype.ToString & CallerVerifier.GetString2(-1144100262))
                NameBox.Text = Me.dt
            Else
                Me.SummaryGroup.Visible = False

            End If
            If clickButton IsNot Nothing Then
                spl2()
            End If
            GridHelper.LoadCheckEditFlag(SecondValueCheck, CallerVerifier.GetString2(-1142154260))
            ' valid is still True here, so this only sets the opposite box and the captions and
            ' loads a value into the display; no typed text is parsed.
            checkb2(Nothing, Nothing)
            valid = False

        Catch ex As Exception
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ' An empty display, or one holding the same text spl2 uses as its fallback, is
            ' replaced with the string that KeypadR3C1Button appends.
            If DisplayBox.Text = String.Empty Or DisplayBox.Text = CallerVerifier.GetString2(-1144099316) Then
                DisplayBox.Text = CallerVerifier.GetString2(-1144101506)
            End If
            DisplayBox.Select()

        End Try
    End Sub

    Public Sub ApplyToGridAndClose()
        Try

            Dim itinfx As DevExpress.XtraGrid.Views.Grid.GridView = Nothing

            ' For idd of 8 or more itinfx stays Nothing, no grid is touched and the form just
            ' closes.
            If idd < 8 Then
                itinfx = ServiceRegistry.GetMainForm2().ItemsGridView
            End If
            Try
                ' Only idd 0 writes values; idd 1 to 7 only reselect the focused row.
                Select Case idd
                    Case 0
                        itinfx.SetRowCellValue(itinfx.FocusedRowHandle, itinfx.Columns(CallerVerifier.GetString2(-1144126548)), avalhmt)
                        ' RecalculateRow runs between the writes, so pashhmt is written after the
                        ' recalculation and is the last value set.
                        ServiceRegistry.GetMainForm2().RecalculateRow(itinfx.FocusedRowHandle)
                        itinfx.SetRowCellValue(itinfx.FocusedRowHandle, itinfx.Columns(CallerVerifier.GetString2(-1144212110)), pashhmt)


                End Select
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                If idd < 8 Then
                    itinfx.ClearSelection()
                    itinfx.SelectRow(itinfx.FocusedRowHandle)
                    ServiceRegistry.GetMainForm2().SearchEdit.Select()
                End If
                ' The form closes in every path, including after a failed write.
                Me.Close()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub btn_Enum_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Try

            ' Only one box is checked at a time, so exactly one of zarib or pashpla stores the
            ' current entry before the grid is updated.
            If FirstValueCheck.Checked Then
                zarib()
            End If
            If SecondValueCheck.Checked Then
                pashpla()
            End If
            ApplyToGridAndClose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub spl2()
        Try
            ' The button text is split at the last separator: text before it goes to pshpt. pshcm
            ' takes what follows minus the final character; for a 10-character text with the
            ' separator at index 5, it takes 3 characters starting at index 6.
            Dim lstind As Integer = clickButton.Text.LastIndexOf(CallerVerifier.GetString2(-1144185877))
            If Not lstind < 0 Then
                pshpt = clickButton.Text.Substring(0, lstind)
                pshcm = clickButton.Text.Substring(lstind + 1, clickButton.Text.Length - lstind - 2)
                Me.DisplayBox.Text = pshcm
            Else
                pshpt = clickButton.Text
                ' Without a separator the whole text is the prefix, and DisplayBox is left
                ' unchanged.
                pshcm = CallerVerifier.GetString2(-1144099316)
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub btn_dlt_Click(sender As Object, e As EventArgs) Handles KeypadR4C3Button.Click
        addtxt(CallerVerifier.GetString2(-1144186128))
    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles BackspaceButton.Click
        Try
            If DisplayBox.Text.Length > 0 Then
                ' On an empty display nothing is removed. Unlike addtxt, this does not check dte
                ' or ic.
                DisplayBox.Text = DisplayBox.Text.Substring(0, Me.DisplayBox.Text.Length - 1)
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub checksm()
        Try
            If SecondValueCheck.Checked Then
                ' avalhmt is converted to text and parsed back under NumberStyles.Any before
                ' display; the captions then show both working values, with the active one in
                ' red-labelled, bold 14-point text.
                DisplayBox.Text = Decimal.Parse(avalhmt, Globalization.NumberStyles.Any)
                SecondValueCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144234618)) & CallerVerifier.GetString2(-1144066716) & DisplayBox.Text & CallerVerifier.GetString2(-1144100262)
                FirstValueCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144971710)) & CallerVerifier.GetString2(-1144066716) & Decimal.Parse(pashhmt, Globalization.NumberStyles.Any) & CallerVerifier.GetString2(-1144100262)
                ModeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144234618))
                ModeLabel.ForeColor = Color.Red
                SecondValueCheck.Font = New Font(CallerVerifier.GetString2(-1144102588), 14, FontStyle.Bold)
                FirstValueCheck.Font = New Font(CallerVerifier.GetString2(-1144102588), 12)

            Else
                DisplayBox.Text = Decimal.Parse(pashhmt, Globalization.NumberStyles.Any)
                FirstValueCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144971710)) & CallerVerifier.GetString2(-1144066716) & DisplayBox.Text & CallerVerifier.GetString2(-1144100262)
                SecondValueCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144234618)) & CallerVerifier.GetString2(-1144066716) & Decimal.Parse(avalhmt, Globalization.NumberStyles.Any) & CallerVerifier.GetString2(-1144100262)
                ModeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144971710))
                ModeLabel.ForeColor = Color.Blue
                SecondValueCheck.Font = New Font(CallerVerifier.GetString2(-1144102588), 12)
                FirstValueCheck.Font = New Font(CallerVerifier.GetString2(-1144102588), 14, FontStyle.Bold)

            End If
            dte = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.DisplayBox.Select()
        End Try

    End Sub

    Private Sub btn_Poi_Click(sender As Object, e As EventArgs) Handles KeypadR1C1Button.Click
        addtxt(CallerVerifier.GetString2(-1144033904))
    End Sub

    Private Sub btn_Del_Click(sender As Object, e As EventArgs) Handles KeypadR2C3Button.Click
        addtxt(CallerVerifier.GetString2(-1144033957))
    End Sub

    Private Sub btn_00_Click(sender As Object, e As EventArgs) Handles KeypadR2C2Button.Click
        addtxt(CallerVerifier.GetString2(-1144110061))
    End Sub

    Private Sub btn_Sharp_Click(sender As Object, e As EventArgs) Handles KeypadR1C3Button.Click
        addtxt(CallerVerifier.GetString2(-1144245441))
    End Sub

    Private Sub btn_star_Click(sender As Object, e As EventArgs) Handles KeypadR3C3Button.Click
        addtxt(CallerVerifier.GetString2(-1144116718))
    End Sub

    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles KeypadR3C2Button.Click
        addtxt(CallerVerifier.GetString2(-1144118448))
    End Sub

    Private Sub btn_Pls_Click(sender As Object, e As EventArgs) Handles KeypadR3C1Button.Click
        addtxt(CallerVerifier.GetString2(-1144101506))
    End Sub

    Private Sub btn_Clear_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
        DisplayBox.Text = String.Empty
    End Sub

    Private Sub checkb2(sender As Object, e As EventArgs) Handles FirstValueCheck.CheckedChanged
        Try
            pashpla()
            valid = True
            ' Setting the other box raises its CheckedChanged handler; valid is True then, so that
            ' handler's zarib returns without parsing.
            SecondValueCheck.Checked = Not FirstValueCheck.Checked
            valid = False
            ' The typed value was saved by pashpla above before the display is overwritten with
            ' the other value.
            checksm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub checkRial(sender As Object, e As EventArgs) Handles SecondValueCheck.CheckedChanged
        Try
            ' This handler mirrors checkb2, with zarib saving the entry before the switch and
            ' valid guarding the nested FirstValueCheck handler.
            zarib()
            valid = True
            FirstValueCheck.Checked = Not SecondValueCheck.Checked
            valid = False
            checksm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_SLmm_Click(sender As Object, e As EventArgs) Handles LookupButton.Click
        Try
            ServiceRegistry.GetMainForm2().Controller.Run()

        Catch ex As Exception

        End Try
    End Sub

#End Region
    Private Sub pashpla()
        Try
            If valid = True Then Exit Sub
            Dim ms As Decimal
            ' An empty display counts as 0. Text Convert.ToDecimal rejects goes to the Catch,
            ' which shows the text in a message box and keeps the old avalhmt.
            If DisplayBox.Text.Length = 0 Then
                ms = 0
            Else
                ms = Convert.ToDecimal(DisplayBox.Text)

            End If
            ' During a user switch the boxes have not flipped yet, so the entry is stored into the
            ' value of the mode being left.
            If SecondValueCheck.Checked Then
                avalhmt = ms
            End If
        Catch ex As Exception
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144939666)) & DisplayBox.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub


    Private Sub zarib()
        Try
            If valid = True Then Exit Sub
            Dim ms As Decimal
            If DisplayBox.Text.Length = 0 Then
                ms = 0
            Else
                ms = Convert.ToDecimal(DisplayBox.Text)

            End If
            ' This mirrors pashpla: the parsed display goes to pashhmt when FirstValueCheck is
            ' checked, and a parse failure shows the same message and keeps the old value.
            If FirstValueCheck.Checked Then
                pashhmt = ms

            End If
        Catch ex As Exception
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144939666)) & DisplayBox.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
