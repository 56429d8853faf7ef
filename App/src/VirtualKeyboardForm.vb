' Hosts an on-screen keyboard whose typed text builds up in DisplayBox and is passed to a
' TextEdit, a DateEdit or a grid search when the user confirms. The Load handler fills the
' keyChars table and then calls the QwertyKeyboard overload that relabels the 26 letter buttons
' from one column of that table. The three toggle buttons flip capsOn, strictOn and altOn, and
' each flip relabels the keys again. Every key click goes through AppendKey, and AppendKey can
' copy the text to the target at once through SyncTarget. Confirm writes the final value and can
' call back into the main form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class VirtualKeyboardForm
    ''' <summary>
    ''' Receives DisplayBox.Text on confirm, and also after each edit when updateTarget is set.
    ''' </summary>
    Private targetTextEdit As TextEdit
    ''' <summary>
    ''' Parsed date target, written only on confirm and only when the text passes IsDate.
    ''' </summary>
    Private targetDateEdit As DateEdit
    Private initialText As String
    ''' <summary>
    ''' capsOn and strictOn together choose one of the four non-alt label columns; altOn overrides
    ''' both of them.
    ''' </summary>
    Private capsOn As Boolean
    Private strictOn As Boolean
    Private altOn As Boolean
    ''' <summary>
    ''' Bounds are inclusive, so this is 27 rows by 6 columns. Rows 0 to 25 feed the letter buttons,
    ''' and QwertyKeyboard only ever picks a column from 0 to 4.
    ''' </summary>
    Dim keyChars(26, 5) As Char
    Dim updateTarget As Boolean
    Dim filterView As GridView
    ''' <summary>
    ''' The constructor always overwrites this, and Load copies it into altOn, so the toggle's
    ''' starting state comes from the alt argument.
    ''' </summary>
    Dim altRequested As Boolean = True
    ''' <summary>
    ''' Used only by confirmKey_Click: 1 runs the main form's search processing, 2 runs its
    ''' current-row processing, and any other value adds nothing.
    ''' </summary>
    Dim refreshMode As Integer = 0
    ''' <summary>
    ''' InitializeComponent must run first, because the password branch below changes DisplayBox,
    ''' which it creates. All other arguments are only stored here; labels and initial text are
    ''' applied later in Load.
    ''' </summary>
    Public Sub New(ByVal target As TextEdit, Optional ByVal initial As String = "", Optional ByVal updateLive As Boolean = False, Optional ByVal view As GridView = Nothing, Optional ByVal caps As Boolean = False, Optional ByVal strict As Boolean = True, Optional ByVal alt As Boolean = False, Optional ByVal mode As Integer = 0, Optional ByVal password As Boolean = False, Optional ByVal dateTarget As DateEdit = Nothing)
        Me.InitializeComponent()
        targetTextEdit = target
        initialText = initial
        targetDateEdit = dateTarget
        updateTarget = updateLive
        filterView = view
        capsOn = caps
        strictOn = strict
        altRequested = alt
        refreshMode = mode
        If password Then Me.DisplayBox.Properties.PasswordChar = "*"c
    End Sub
    ''' <summary>
    ''' Turns the three flags into a column index Key and copies that column into the button labels.
    ''' The labels matter beyond display, because AppendKey types whatever text a button currently
    ''' shows.
    ''' </summary>
    Private Sub QwertyKeyboard(ByVal Caps As Boolean, ByVal Strict As Boolean, ByVal Alt As Boolean)
        Dim Key As Byte
        Try
            ' Alt takes priority over the other flags. Otherwise caps on with strict off gives
            ' column 0, caps on with strict on gives 1, caps off with strict off gives 2, and caps
            ' off with strict on gives 3. With the constructor defaults (caps False, strict True,
            ' alt False), Key is 3.
            If Caps And Not Strict And Not Alt Then
                Key = 0
            ElseIf Caps And Strict And Not Alt Then
                Key = 1
            ElseIf Not Caps And Not Strict And Not Alt Then
                Key = 2
            ElseIf Not Caps And Strict And Not Alt Then
                Key = 3
            ElseIf Alt Then
                Key = 4
            End If
            ' The row index follows each button's position in this list, not its letter. For
            ' example, row 19 ("z"/"Z") is shown on KeyM and row 25 ("m"/"M") on KeyZ.
            KeyQ.Text = keyChars(0, Key)
            KeyW.Text = keyChars(1, Key)
            KeyE.Text = keyChars(2, Key)
            KeyR.Text = keyChars(3, Key)
            KeyT.Text = keyChars(4, Key)
            KeyY.Text = keyChars(5, Key)
            KeyU.Text = keyChars(6, Key)
            KeyI.Text = keyChars(7, Key)
            KeyO.Text = keyChars(8, Key)
            KeyP.Text = keyChars(9, Key)
            KeyA.Text = keyChars(10, Key)
            KeyS.Text = keyChars(11, Key)
            KeyD.Text = keyChars(12, Key)
            KeyF.Text = keyChars(13, Key)
            KeyG.Text = keyChars(14, Key)
            KeyH.Text = keyChars(15, Key)
            KeyJ.Text = keyChars(16, Key)
            KeyK.Text = keyChars(17, Key)
            KeyL.Text = keyChars(18, Key)
            KeyM.Text = keyChars(19, Key)
            KeyN.Text = keyChars(20, Key)
            KeyB.Text = keyChars(21, Key)
            KeyV.Text = keyChars(22, Key)
            KeyC.Text = keyChars(23, Key)
            KeyX.Text = keyChars(24, Key)
            KeyZ.Text = keyChars(25, Key)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Load-time setup. This overload shares its name with the relabelling routine and is told
    ''' apart from it only by its parameter list.
    ''' </summary>
    Private Sub QwertyKeyboard(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The toggle buttons are styled from the three flags before any key is relabelled, so
            ' their look matches the column that gets picked.
            Me.altOn = Me.altRequested
            GridHelper.ApplyButtonStyle(Me.symbolToggleKey, Me.altOn, "", "")
            GridHelper.ApplyButtonStyle(Me.latinToggleKey, Me.capsOn, "", "")
            GridHelper.ApplyButtonStyle(Me.shiftKey, Me.strictOn, "", "")
            ' Setting Text here raises DisplayBox_EditValueChanged, so a supplied grid view is
            ' filtered by the initial text before the user types anything.
            Me.DisplayBox.Text = Me.initialText
            ' The table must be complete before the QwertyKeyboard call at the end of this method.
            ' Any cell left unset holds the default Char and would show up as a blank label.
            keyChars(0, 0) = "q"
            keyChars(0, 1) = "Q"
            keyChars(0, 2) = "€"
            keyChars(0, 3) = "€"
            keyChars(0, 4) = "+"
            keyChars(0, 5) = ChrW(34)
            keyChars(1, 0) = "w"
            keyChars(1, 1) = "W"
            keyChars(1, 2) = "ς"
            keyChars(1, 3) = ChrW(&H3A3)
            keyChars(1, 4) = "-"
            keyChars(1, 5) = "|"
            keyChars(2, 0) = "e"
            keyChars(2, 1) = "E"
            keyChars(2, 2) = "ε"
            keyChars(2, 3) = ChrW(&H395)
            keyChars(2, 4) = "*"
            keyChars(2, 5) = "`"
            keyChars(3, 0) = "r"
            keyChars(3, 1) = "R"
            keyChars(3, 2) = "ρ"
            keyChars(3, 3) = ChrW(&H3A1)
            keyChars(3, 4) = "/"
            keyChars(3, 5) = "+"
            keyChars(4, 0) = "t"
            keyChars(4, 1) = "T"
            keyChars(4, 2) = "τ"
            keyChars(4, 3) = ChrW(&H3A4)
            keyChars(4, 4) = "\"
            keyChars(4, 5) = "+"
            keyChars(5, 0) = "y"
            keyChars(5, 1) = "Y"
            keyChars(5, 2) = "υ"
            keyChars(5, 3) = ChrW(&H3A5)
            keyChars(5, 4) = "_"
            keyChars(5, 5) = "+"
            keyChars(6, 0) = "u"
            keyChars(6, 1) = "U"
            keyChars(6, 2) = "θ"
            keyChars(6, 3) = ChrW(&H398)
            keyChars(6, 4) = "="
            keyChars(6, 5) = "+"
            keyChars(7, 0) = "i"
            keyChars(7, 1) = "I"
            keyChars(7, 2) = "ι"
            keyChars(7, 3) = ChrW(&H399)
            keyChars(7, 4) = "&"
            keyChars(7, 5) = "+"
            keyChars(8, 0) = "o"
            keyChars(8, 1) = "O"
            keyChars(8, 2) = "ο"
            keyChars(8, 3) = ChrW(&H39F)
            keyChars(8, 4) = "%"
            keyChars(8, 5) = "+"
            keyChars(9, 0) = "p"
            keyChars(9, 1) = "P"
            keyChars(9, 2) = "π"
            keyChars(9, 3) = ChrW(&H3A0)
            keyChars(9, 4) = "$"
            keyChars(9, 5) = "+"
            keyChars(10, 0) = "a"
            keyChars(10, 1) = "A"
            keyChars(10, 2) = "α"
            keyChars(10, 3) = ChrW(&H391)
            keyChars(10, 4) = "#"
            keyChars(11, 0) = "s"
            keyChars(11, 1) = "S"
            keyChars(11, 2) = "σ"
            keyChars(11, 3) = ChrW(&H3A3)
            keyChars(11, 4) = "@"
            keyChars(12, 0) = "d"
            keyChars(12, 1) = "D"
            keyChars(12, 2) = "δ"
            keyChars(12, 3) = ChrW(&H394)
            keyChars(12, 4) = "!"
            keyChars(13, 0) = "f"
            keyChars(13, 1) = "F"
            keyChars(13, 2) = "φ"
            keyChars(13, 3) = ChrW(&H3A6)
            keyChars(13, 4) = "~"
            keyChars(14, 0) = "g"
            keyChars(14, 1) = "G"
            keyChars(14, 2) = "γ"
            keyChars(14, 3) = ChrW(&H393)
            keyChars(14, 4) = "^"
            keyChars(15, 0) = "h"
            keyChars(15, 1) = "H"
            keyChars(15, 2) = "η"
            keyChars(15, 3) = ChrW(&H397)
            keyChars(15, 4) = "("
            keyChars(16, 0) = "j"
            keyChars(16, 1) = "J"
            keyChars(16, 2) = "ξ"
            keyChars(16, 3) = ChrW(&H39E)
            keyChars(16, 4) = ")"
            keyChars(17, 0) = "k"
            keyChars(17, 1) = "K"
            keyChars(17, 2) = "κ"
            keyChars(17, 3) = ChrW(&H39A)
            keyChars(17, 4) = "?"
            keyChars(18, 0) = "l"
            keyChars(18, 1) = "L"
            keyChars(18, 2) = "λ"
            keyChars(18, 3) = ChrW(&H39B)
            keyChars(18, 4) = ";"
            keyChars(19, 0) = "z"
            keyChars(19, 1) = "Z"
            keyChars(19, 2) = "ζ"
            keyChars(19, 3) = ChrW(&H396)
            keyChars(19, 4) = "."
            keyChars(20, 0) = "x"
            keyChars(20, 1) = "X"
            keyChars(20, 2) = "χ"
            keyChars(20, 3) = ChrW(&H3A7)
            keyChars(20, 4) = "<"
            keyChars(21, 0) = "c"
            keyChars(21, 1) = "C"
            keyChars(21, 2) = "ψ"
            keyChars(21, 3) = ChrW(&H3A8)
            keyChars(21, 4) = ">"
            keyChars(22, 0) = "v"
            keyChars(22, 1) = "V"
            keyChars(22, 2) = "ω"
            keyChars(22, 3) = ChrW(&H3A9)
            keyChars(22, 4) = "{"
            keyChars(23, 0) = "b"
            keyChars(23, 1) = "B"
            keyChars(23, 2) = "β"
            keyChars(23, 3) = ChrW(&H392)
            keyChars(23, 4) = "}"
            keyChars(24, 0) = "n"
            keyChars(24, 1) = "N"
            keyChars(24, 2) = "ν"
            keyChars(24, 3) = ChrW(&H39D)
            keyChars(24, 4) = "["
            keyChars(25, 0) = "m"
            keyChars(25, 1) = "M"
            keyChars(25, 2) = "μ"
            keyChars(25, 3) = ChrW(&H39C)
            keyChars(25, 4) = "]"
            ' First render of the key labels, using the flags as set by the constructor and by the
            ' altRequested copy above.
            QwertyKeyboard(Me.capsOn, Me.strictOn, Me.altOn)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The caps button toggles capsOn. Its effect is visible only while altOn is off, because alt
    ''' overrides the column choice.
    ''' </summary>
    Private Sub ShowHideCaps(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles latinToggleKey.Click
        Try
            Me.capsOn = Not Me.capsOn
            GridHelper.ApplyButtonStyle(Me.latinToggleKey, Me.capsOn, "", "")
            QwertyKeyboard(Me.capsOn, Me.strictOn, Me.altOn)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The shift button toggles strictOn, which switches between columns 0 and 1 when caps is on,
    ''' and between 2 and 3 when caps is off.
    ''' </summary>
    Private Sub ShowHideAlt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shiftKey.Click
        Try
            Me.strictOn = Not Me.strictOn
            GridHelper.ApplyButtonStyle(Me.shiftKey, Me.strictOn, "", "")
            QwertyKeyboard(Me.capsOn, Me.strictOn, Me.altOn)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Each letter key passes itself as sender, so the character typed is the button's current
    ''' label and not a fixed letter.
    ''' </summary>
    Private Sub KeyQ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyQ.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    ''' <summary>
    ''' A non-null button appends its own Text; a null button appends extraText instead. Any error
    ''' from the append is swallowed, but the Finally still runs SyncTarget, so the target is
    ''' updated even when appending fails.
    ''' </summary>
    Private Sub AppendKey(ByVal button As SimpleButton, ByVal extraText As String)
        Try
            If button Is Nothing Then
                Me.DisplayBox.Text = Me.DisplayBox.Text & extraText
            Else
                Me.DisplayBox.Text = Me.DisplayBox.Text & button.Text
            End If
        Catch
        Finally
            Me.SyncTarget()
        End Try
    End Sub
    ''' <summary>
    ''' Live mirror of DisplayBox to targetTextEdit, used only when the form was built with
    ''' updateLive. The DateEdit is never synced here; it gets its value only on confirm.
    ''' </summary>
    Private Sub SyncTarget()
        Try
            If Me.updateTarget Then
                If Not Me.targetTextEdit Is Nothing Then
                    Me.targetTextEdit.Text = Me.DisplayBox.Text
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub KeyW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyW.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyE.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyR.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    ''' <summary>
    ''' A null button with an empty extraText appends nothing, but SyncTarget still runs.
    ''' </summary>
    Private Sub insertSpaceKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles insertSpaceKey.Click
        Me.AppendKey(Nothing, "")
    End Sub
    Private Sub symbolKeyNine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyNine.Click
        ' The extraText string is appended literally. This key adds two ampersand characters, and
        ' the keys below add their words such as "Home" or "Clear" as plain text rather than
        ' acting on the text.
        Me.AppendKey(Nothing, "&&")
    End Sub
    Private Sub symbolKeyEight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyEight.Click
        Me.AppendKey(Nothing, "Home")
    End Sub
    Private Sub symbolKeySeven_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeySeven.Click
        Me.AppendKey(Nothing, "End")
    End Sub
    Private Sub symbolKeySix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeySix.Click
        Me.AppendKey(Nothing, "")
    End Sub
    Private Sub symbolKeyFive_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyFive.Click
        Me.AppendKey(Nothing, "")
    End Sub
    Private Sub symbolKeyFour_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyFour.Click
        Me.AppendKey(Nothing, "")
    End Sub
    Private Sub symbolKeyThree_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyThree.Click
        Me.AppendKey(Nothing, ";")
    End Sub
    Private Sub symbolKeyTwo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyTwo.Click
        Me.AppendKey(Nothing, "")
    End Sub
    Private Sub symbolKeyOne_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyOne.Click
        Me.AppendKey(Nothing, "")
    End Sub
    Private Sub symbolKeyEleven_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyEleven.Click
        Me.AppendKey(Nothing, "☒")
    End Sub
    Private Sub symbolKeyTen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles symbolKeyTen.Click
        Me.AppendKey(Nothing, "Clear")
    End Sub
    ''' <summary>
    ''' Closes without writing to either target. With updateLive on, targetTextEdit keeps whatever
    ''' SyncTarget has already written.
    ''' </summary>
    Private Sub cancelKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cancelKey.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Confirm writes DisplayBox.Text to targetTextEdit even when live updating is off. It then, if
    ''' configured, asks the main form to re-process, and finally parses the text into the DateEdit.
    ''' </summary>
    Private Sub confirmKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles confirmKey.Click
        Try
            If Not Me.targetTextEdit Is Nothing Then
                Me.targetTextEdit.Text = Me.DisplayBox.Text
                ' The refresh calls are made only when a TextEdit target exists, so a form with
                ' only a DateEdit target never triggers them.
                If Me.refreshMode = 1 Then
                    ServiceRegistry.GetMainForm2().ProcessSearchInput()
                End If
                If Me.refreshMode = 2 Then
                    ServiceRegistry.GetMainForm2().ProcessCurrentRow()
                End If
            End If
            If Not Me.targetDateEdit Is Nothing Then
                ' IsDate runs first so that ordinary non-date input shows the error box instead of
                ' raising an exception from Convert.ToDateTime.
                If IsDate(Me.DisplayBox.Text) Then
                    Me.targetDateEdit.DateTime = Convert.ToDateTime(Me.DisplayBox.Text)
                Else
                    Dim message As New System.Text.StringBuilder()
                    message.Append("")
                    message.Append(Me.DisplayBox.Text)
                    message.Append("")
                    XtraMessageBox.Show(message.ToString(), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            ' Any exception from the writes or the main-form calls is shown as a timed alert; the
            ' value 10000 is passed as the duration.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The form closes in every case, including after the invalid-date message, so the user
            ' must reopen it to correct the date.
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Removes the last UTF-16 character; for example, "abc" becomes "ab". Empty text is left
    ''' alone, and in that case the target is not synced.
    ''' </summary>
    Private Sub backspaceKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles backspaceKey.Click
        Try
            If Me.DisplayBox.Text.Length > 0 Then
                Me.DisplayBox.Text = Me.DisplayBox.Text.Substring(0, Me.DisplayBox.Text.Length - 1)
                Me.SyncTarget()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Empties the display. The find filter (through EditValueChanged) and the live target are both
    ''' updated to the empty string.
    ''' </summary>
    Private Sub clearKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles clearKey.Click
        Me.DisplayBox.Text = String.Empty
        Me.SyncTarget()
    End Sub
    Private Sub KeyT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyT.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyY_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyY.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyU_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyU.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyI.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyO.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyP.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyA.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyS.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyD.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyF.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyG_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyG.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyH.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyJ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyJ.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyK.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyL.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyM.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyN.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyB.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyV.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyC.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyX.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    Private Sub KeyZ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyZ.Click
        Me.AppendKey(CType(sender, SimpleButton), String.Empty)
    End Sub
    ''' <summary>
    ''' Escape closes the form in the same way as cancelKey, writing nothing to the targets.
    ''' </summary>
    Private Sub VirtualKeyboardForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Runs on every change to the display text, including the initial text set in Load, so the
    ''' grid's find filter always matches what is typed.
    ''' </summary>
    Private Sub DisplayBox_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles DisplayBox.EditValueChanged
        Try
            If Not Me.filterView Is Nothing Then
                Me.filterView.ApplyFindFilter(Me.DisplayBox.Text)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The symbol toggle flips altOn. While it is on, column 4 is shown no matter how caps and
    ''' shift are set, and turning it off restores the column those two flags select.
    ''' </summary>
    Private Sub ShowHideShiftAlt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles symbolToggleKey.Click
        Try
            Me.altOn = Not Me.altOn
            GridHelper.ApplyButtonStyle(Me.symbolToggleKey, Me.altOn, "", "")
            QwertyKeyboard(Me.capsOn, Me.strictOn, Me.altOn)
        Catch
        End Try
    End Sub
End Class
