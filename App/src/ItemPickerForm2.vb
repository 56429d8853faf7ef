' Builds a single-choice picker of toggle buttons, one per row returned by the stored query, and
' writes the chosen row back to the caller's button. On load, rows are read from the SqlClient
' source when DataAccess.IsDirty is true and from the OleDb source otherwise. Columns 1 and 0 of
' each row go to AddCheckButton, and the button whose tag matches the target button's tag starts
' checked. Clicking a button unchecks all the others, and the text box hides buttons whose caption
' lacks the typed text. Confirming copies tag and caption to the target button and, for item codes
' 1 to 3, updates shared layout state and refreshes the entry list form.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class ItemPickerForm2
    Private mButtonId As Integer
    Private mButtonWidth As Integer
    Private mButtonHeight As Integer
    Private mStyle1 As String
    Private mStyle2 As String
    Private mStyle3 As String
    Private mFlag As Boolean
    Private mField As String
    Private mSelectMode As Integer
    Private mSql As String
    Private mSelectedId As Integer
    ''' <summary>
    ''' Receives the chosen tag and caption on confirm, and its current tag decides which button
    ''' starts checked on load.
    ''' </summary>
    Private mTargetButton As DevExpress.XtraEditors.SimpleButton
    Private mFieldName As String
    ''' <summary>
    ''' Selects which pair of PrimaryLayout fields is updated on confirm: 1, 2 or 3; any other value
    ''' updates only the target button.
    ''' </summary>
    Private mItemCode As Integer

    ''' <summary>
    ''' Only stores the arguments; no query runs until the Load event.
    ''' </summary>
    Public Sub New(dtb As DataTable, btntxt As String, titletxt As String, sql As String, id As Integer, W As Integer, H As Integer, val As Boolean, sq1 As String, sq2 As String, sq3 As String, fld As String, bbx_selmode As Integer, Field As SimpleButton, flname As String, itemcode As Integer)
        'This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me.Text = titletxt
        mSql = sql
        mTargetButton = Field
        mFieldName = flname
        mButtonId = id
        mButtonWidth = W
        mButtonHeight = H
        mFlag = val
        mStyle1 = sq1
        mStyle2 = sq2
        mStyle3 = sq3
        mField = fld
        mSelectMode = bbx_selmode
        mItemCode = itemcode
    End Sub


    Private Sub ItemPickerForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub


    Private Sub ItemPickerForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 800, 600)

            ' Layout is suspended so each added button does not trigger a relayout; the Finally
            ' block resumes it even when loading fails.
            Me.FlowLayoutPanel1.SuspendLayout()

            If DataAccess.IsDirty Then

                Dim rdr As SqlDataReader
                rdr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, mSql, True)
                Try
                ' A query with no rows adds no buttons, and the caption then reports 0 items.
                If rdr.HasRows Then
                    Do While rdr.Read
                        ProcessingState.AddCheckButton(Me.FlowLayoutPanel1, CStr(rdr.Item(1)), CStr(rdr.Item(0)), mButtonId, mButtonWidth, mButtonHeight, AddressOf Button1_Click, mFlag, mStyle1, mStyle2, mStyle3, mField, mSelectMode, Nothing)
                    Loop
                End If
                Finally
                    ' Closing in Finally releases the reader even if adding a button throws
                    ' partway through the loop.
                    rdr.Close()
                End Try
                rdr = Nothing
            Else

                Dim rdr As OleDbDataReader
                rdr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, mSql, True)
                Try
                If rdr.HasRows Then
                    Do While rdr.Read
                        ProcessingState.AddCheckButton(Me.FlowLayoutPanel1, CStr(rdr.Item(1)), CStr(rdr.Item(0)), mButtonId, mButtonWidth, mButtonHeight, AddressOf Button1_Click, mFlag, mStyle1, mStyle2, mStyle3, mField, mSelectMode, Nothing)
                    Loop
                End If
                Finally
                    rdr.Close()
                End Try
                rdr = Nothing

            End If
        Catch ex As Exception
            XtraMessageBox.Show("An error occurred while creating Buttons!!" & ex.Message.ToString, TranslationModule.Translate("Error message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            Me.FlowLayoutPanel1.ResumeLayout()

            ' The count is the number of buttons in the panel, so 12 rows give "Found 12 item(s)"
            ' after the translated title.
            Me.GroupControl1.Text = String.Format("{0} [ Found {1} item(s) ]", TranslationModule.Translate("Items selection"), FlowLayoutPanel1.Controls.Count)

            If mTargetButton IsNot Nothing Then
                ProcessingState.SetCheckedByTag(Me.FlowLayoutPanel1, True, CStr(mTargetButton.Tag))
            End If

            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Wired to every generated button through AddressOf in Load; a click that leaves the button
    ''' unchecked changes nothing, and any exception is ignored.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Try
            Dim b1 As CheckButton
            b1 = CType(sender, CheckButton)
            If b1.Checked Then
                mSelectedId = CInt(b1.Tag)
                ' Unchecking every other button keeps at most one checked, which FindChecked
                ' relies on when confirming.
                ProcessingState.SetCheckedExcept(Me.FlowLayoutPanel1, False, b1)
                Me.Text = TranslationModule.Translate("Selected item: ") & b1.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Dim CheckedBbtt As CheckButton = ProcessingState.FindChecked(Me.FlowLayoutPanel1)
            ' With nothing checked, the dialog stays open and nothing is written back.
            If CheckedBbtt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Requires selection of at least 1 Item."), TranslationModule.Translate("Error message"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            mTargetButton.Tag = CheckedBbtt.Tag

            ' With a field name such as "Customer" and a caption "ABC", the target text becomes
            ' "Customer [ ABC ]"; without a field name it is just "ABC".
            If mFieldName = String.Empty Then
                mTargetButton.Text = CheckedBbtt.Text
            Else
                mTargetButton.Text = mFieldName & " [ " & CheckedBbtt.Text & " ]"
            End If

            ' Each item code stores the id and caption in its own layout fields, then calls a
            ' different refresh on the entry list form before ShowSummaryText.
            If mItemCode = 1 Then

                ProcessingState.PrimaryLayout.bandbl_KhachHangID = CInt(CheckedBbtt.Tag)
                ProcessingState.PrimaryLayout.bandbl_KhachHang = CheckedBbtt.Text

                Call ServiceRegistry.GetEntryListForm().LoadOpeningBalance()
                Call ServiceRegistry.GetEntryListForm().ShowSummaryText()

            ElseIf mItemCode = 2 Then

                ProcessingState.PrimaryLayout.bandbl_ContainerID = CInt(CheckedBbtt.Tag)
                ProcessingState.PrimaryLayout.bandbl_Container = CheckedBbtt.Text

                Call ServiceRegistry.GetEntryListForm().RefreshTotalLabel()
                Call ServiceRegistry.GetEntryListForm().ShowSummaryText()

            ElseIf mItemCode = 3 Then

                ProcessingState.PrimaryLayout.bandbl_KhoHangID = CInt(CheckedBbtt.Tag)
                ProcessingState.PrimaryLayout.bandbl_KhoHang = CheckedBbtt.Text

                Call ServiceRegistry.GetEntryListForm().RefreshNameLabel()
                Call ServiceRegistry.GetEntryListForm().ShowSummaryText()

            End If

            ' The form closes only after every update succeeds; on an exception it stays open and
            ' a 10-second alert is shown.
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("An error occurred whilst processing your data!!" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub TextEdit1_DoubleClick(sender As Object, e As EventArgs) Handles TextEdit1.DoubleClick
        Try
            OpenVirtualKeyboard(TextEdit1, TextEdit1.Text, 0)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The keyboard opens modeless as an owned form, so it stays above this form and is closed
    ''' along with it.
    ''' </summary>
    Private Sub OpenVirtualKeyboard(sender As TextEdit, txtlook As String, itemcode As Integer)
        Try

            Dim fmSearch As New VirtualKeyboardForm(sender, txtlook, True, Nothing, False, True, False, itemcode, False, Nothing)
            Me.AddOwnedForm(fmSearch)
            fmSearch.Show()

        Catch ex As Exception
            XtraMessageBox.Show("An error occurred whilst initializing data!!" & ex.Message.ToString, TranslationModule.Translate("Error message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Me.FlowLayoutPanel1.SuspendLayout()

            ' Contains is case-sensitive, so "ab" hides "AB1"; empty text matches every caption
            ' and shows all buttons again.
            For Each b1 As SimpleButton In FlowLayoutPanel1.Controls
                If b1.Text.Contains(TextEdit1.Text) Then
                    b1.Visible = True
                Else
                    b1.Visible = False
                End If
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert("An error occurred whilst typing data!!" & ex.Message.ToString, 10000)
        Finally
            ' The wait form is closed and layout resumed in Finally, so both happen even if
            ' filtering fails.
            SplashScreenManager.CloseForm(False)
            Me.FlowLayoutPanel1.ResumeLayout()
        End Try
    End Sub
End Class
