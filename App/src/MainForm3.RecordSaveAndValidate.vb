' Fills a form with one record's fields and up to nine coded amounts, lets a radio choice switch
' the amounts and labels between two field sets, and decides on a close request whether
' SaveSettings runs. LoadRecord reads the record keyed by _cacheContent through two stored
' procedures, ticks a checkbox for each returned code, and always ends by calling LoadGridData to
' rebind the grid. RecalculateTotals writes into the same amount editors that LoadRecord fills, so
' whichever of them runs last decides what is shown. HandleCloseRequested calls ConfirmAndSave,
' which runs ValidateRequiredFields first, then asks for confirmation, then either calls
' SubmitOrder or relies on _flag1. Errors are swallowed throughout: each routine either stops
' quietly or returns False.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns

Partial Public NotInheritable Class MainForm3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Végösszegek tárolására"

#End Region



    ''' <summary>
    ''' Takes every value from the primary set when RadioGroup1.EditValue equals 1 and from the
    ''' alternate set otherwise. For example, with 1, TextEdit17 gets _amount2 and LabelControl23
    ''' gets _flag1Key; with 0 they get _alternateRate2 and _alternateLabel1. The nine editors from
    ''' TextEdit17 to SecondTextBox follow the same order as codes 1, 2, 4 … 256 in LoadRecord, and
    ''' their labels follow _flag1Key to _flag256Key in that order.
    ''' </summary>
    Private Sub RecalculateTotals()
        ' If any line throws, the editors already set keep their new values and the rest stay
        ' unchanged, because the empty Catch just ends the method.
        Try
            TextEdit18.EditValue = IIf(RadioGroup1.EditValue = 1, _amount1, _alternateRate1)
            LabelControl24.Text = IIf(RadioGroup1.EditValue = 1, _primaryLabel10, _alternateLabel10)
            TextEdit17.EditValue = IIf(RadioGroup1.EditValue = 1, _amount2, _alternateRate2)
            TextEdit16.EditValue = IIf(RadioGroup1.EditValue = 1, _amount3, _alternateRate3)
            TextEdit15.EditValue = IIf(RadioGroup1.EditValue = 1, _amount4, _alternateRate4)
            TextEdit14.EditValue = IIf(RadioGroup1.EditValue = 1, _amount5, _alternateRate5)
            TextEdit24.EditValue = IIf(RadioGroup1.EditValue = 1, _amount6, _alternateRate6)
            TextEdit23.EditValue = IIf(RadioGroup1.EditValue = 1, _amount7, _alternateRate7)
            FirstTextBox.EditValue = IIf(RadioGroup1.EditValue = 1, _amount8, _alternateRate8)
            TextEdit26.EditValue = IIf(RadioGroup1.EditValue = 1, _amount9, _alternateRate9)

            SecondTextBox.EditValue = IIf(RadioGroup1.EditValue = 1, _amount10, _alternateRate10)
            LabelControl23.Text = IIf(RadioGroup1.EditValue = 1, _flag1Key, _alternateLabel1)
            LabelControl22.Text = IIf(RadioGroup1.EditValue = 1, _flag2Key, _alternateLabel2)
            LabelControl25.Text = IIf(RadioGroup1.EditValue = 1, _flag4Key, _alternateLabel3)
            LabelControl26.Text = IIf(RadioGroup1.EditValue = 1, _flag8Key, _alternateLabel4)
            LabelControl29.Text = IIf(RadioGroup1.EditValue = 1, _flag16Key, _alternateLabel5)
            LabelControl27.Text = IIf(RadioGroup1.EditValue = 1, _flag32Key, _alternateLabel6)
            FirstLabel.Text = IIf(RadioGroup1.EditValue = 1, _flag64Key, _alternateLabel7)
            LabelControl31.Text = IIf(RadioGroup1.EditValue = 1, _flag128Key, _alternateLabel8)
            SecondLabel.Text = IIf(RadioGroup1.EditValue = 1, _flag256Key, _alternateLabel9)
        Catch
        End Try

    End Sub

#Region "Tech."
    ''' <summary>
    ''' Binds GridControl1 to a table loaded with one Double parameter taken from
    ''' MainMenuHelper.DefaultTitle, hides one column and lets the other columns share the grid
    ''' width. If the load throws, the grid keeps its previous data source. If hiding the column
    ''' throws, auto width is not switched on.
    ''' </summary>
    Private Sub LoadGridData()
        Try

            Dim parameters = New List(Of SqlParameter) From {
            New SqlParameter With {.ParameterName = CallerVerifier.GetString2(-1144166294), .DbType = DbType.Double, .Value = MainMenuHelper.DefaultTitle}
        }

            GridControl1.DataSource = DataAccess.LoadDataTable(CallerVerifier.GetString2(-1144336108), parameters, CallerVerifier.GetString2(-1144099859), String.Empty, 10)
            GridView1.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView1.OptionsView.ColumnAutoWidth = True
        Catch
        End Try

    End Sub
#End Region

#Region "Tech."
    ''' <summary>
    ''' Loads the record keyed by _cacheContent in two passes, passing the key as a seven-character
    ''' fixed-length ANSI string. One stored procedure returns the record's own fields and a second
    ''' returns its coded amount rows.
    ''' </summary>
    Private Sub LoadRecord()

        ' Declared outside the Try so the Finally can close whichever reader is open when an error
        ' occurs.
        Dim reader As SqlDataReader = Nothing
        Try
            Dim firstParameters = New List(Of SqlParameter) From {
            New SqlParameter With {.ParameterName = CallerVerifier.GetString2(-1144165905), .DbType = DbType.AnsiStringFixedLength, .Size = 7, .Value = _cacheContent}
        }
            reader = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), CallerVerifier.GetString2(-1144335669), firstParameters)

            ' Only the first row is read. An empty result leaves every editor as it was and still
            ' goes on to the second query.
            If reader.HasRows Then
                reader.Read()

                ' Column values go straight into Text. A value that cannot be converted throws,
                ' which skips the remaining fields and the second query, although the Finally
                ' still runs.
                TextEdit13.Text = reader.Item(CallerVerifier.GetString2(-1144102463))
                TextEdit12.Text = reader.Item(CallerVerifier.GetString2(-1144339670))
                TextEdit10.Text = reader.Item(CallerVerifier.GetString2(-1144117347))
                TextEdit11.Text = reader.Item(CallerVerifier.GetString2(-1144181384))
                TextEdit4.Text = reader.Item(CallerVerifier.GetString2(-1144328642))
                TextEdit5.Text = reader.Item(CallerVerifier.GetString2(-1144339952))
                TextEdit8.Text = reader.Item(CallerVerifier.GetString2(-1144105847))
                TextEdit9.Text = reader.Item(CallerVerifier.GetString2(-1144339634))
                TextEdit3.Text = reader.Item(CallerVerifier.GetString2(-1144339965))
                TextEdit2.Text = reader.Item(CallerVerifier.GetString2(-1144339877))
                TextEdit1.Text = reader.Item(CallerVerifier.GetString2(-1144339824))
                TextEdit7.Text = reader.Item(CallerVerifier.GetString2(-1144181396))
                TextEdit6.Text = reader.Item(CallerVerifier.GetString2(-1144339487))

                MemoEdit1.Text = reader.Item(CallerVerifier.GetString2(-1144339840))
                TextEdit25.Text = reader.Item(CallerVerifier.GetString2(-1144337389))

                LookUpEdit1.EditValue = reader.Item(CallerVerifier.GetString2(-1144339737))
                TextEdit18.EditValue = reader.Item(CallerVerifier.GetString2(-1144336267))

                ' The true/false column becomes Byte 1 or 0, so the EditValue = 1 test in
                ' RecalculateTotals picks the primary set for true and the alternate set for
                ' false.
                If reader.Item(CallerVerifier.GetString2(-1144335651)) = True Then
                    RadioGroup1.EditValue = Convert.ToByte(1)
                Else
                    RadioGroup1.EditValue = Convert.ToByte(0)
                End If

            End If
            ' Closed before the variable is reused, otherwise the first reader would stay open
            ' with nothing left referring to it.
            reader.Close()
            Dim secondParameters = New List(Of SqlParameter) From {
            New SqlParameter With {.ParameterName = CallerVerifier.GetString2(-1144165905), .DbType = DbType.AnsiStringFixedLength, .Size = 7, .Value = _cacheContent}
        }

            ' Each row carries a code that selects one checkbox and one amount editor. The codes
            ' are the powers of two from 1 to 256, and any other value is ignored.
            reader = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), CallerVerifier.GetString2(-1144335701), secondParameters)
            If reader.HasRows Then
                While reader.Read()

                    ' For example, a row with code 8 ticks CheckEdit2 and puts its amount into
                    ' TextEdit14. Boxes are only ever ticked here, never cleared, and a repeated
                    ' code overwrites the amount with the later row's value.
                    If reader.Item(CallerVerifier.GetString2(-1144335877)) = 1 Then
                        CheckEdit1.Checked = True
                        TextEdit17.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 2 Then
                        CheckEdit4.Checked = True
                        TextEdit16.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 4 Then
                        CheckEdit3.Checked = True
                        TextEdit15.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 8 Then
                        CheckEdit2.Checked = True
                        TextEdit14.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 16 Then
                        CheckEdit7.Checked = True
                        TextEdit24.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 32 Then
                        CheckEdit6.Checked = True
                        TextEdit23.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 64 Then
                        SecondCheckBox.Checked = True
                        FirstTextBox.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 128 Then
                        FirstCheckBox.Checked = True
                        TextEdit26.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    ElseIf reader.Item(CallerVerifier.GetString2(-1144335877)) = 256 Then
                        ThirdCheckBox.Checked = True
                        SecondTextBox.EditValue = reader.Item(CallerVerifier.GetString2(-1144335926))
                    End If
                End While
            End If

        Catch
        Finally
            ' Runs on success and failure alike, so LoadGridData refreshes the grid even when
            ' loading the record stops partway.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            LoadGridData()
        End Try
    End Sub
#End Region


#Region "Form esemény"
    ''' <summary>
    ''' Acts only when ConfirmAndSave returns True. Clearing _flag1 afterwards means a later
    ''' ConfirmAndSave with _flag2 clear will show the information box and return False.
    ''' </summary>
    Private Sub HandleCloseRequested(sender As Object, e As EventArgs)
        If ConfirmAndSave() Then

            SaveSettings()
            _flag1 = False

        End If

    End Sub
#End Region

#Region "Rendelés (stand-in)"
    ''' <summary>
    ''' Sends the order of the ticked modules to the vendor and returns its id. The vendor's order
    ''' service is not in the source and is not rebuilt (billing): this stand-in places no order and
    ''' returns 0, so ConfirmAndSave refuses the close and nothing is unlocked.
    ''' </summary>
    Private Function SubmitOrder() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Would keep what the vendor returned for a placed order. SubmitOrder places none, so there is
    ''' nothing to keep.
    ''' </summary>
    Private Sub SaveSettings()
    End Sub
#End Region

#Region "Ellenőrzés: kötelező mezők"
    ''' <summary>
    ''' Checks nine editors in a fixed order and returns False at the first one that
    ''' AppHelper.ValidateRequiredTextBox rejects, so later editors go unchecked. TextEdit8,
    ''' TextEdit2, TextEdit7, TextEdit6, MemoEdit1 and TextEdit25 are filled by LoadRecord but are
    ''' not checked here.
    ''' </summary>
    Private Function ValidateRequiredFields() As Boolean
        Try
            If Not AppHelper.ValidateRequiredTextBox(TextEdit13, TranslationModule.Translate(CallerVerifier.GetString2(-1144148153))) Then Return False
            If Not AppHelper.ValidateRequiredTextBox(TextEdit12, TranslationModule.Translate(CallerVerifier.GetString2(-1144118336))) Then Return False
            If Not AppHelper.ValidateRequiredTextBox(TextEdit10, TranslationModule.Translate(CallerVerifier.GetString2(-1144118350))) Then Return False

            ' This caption, like the one for TextEdit9, is passed as read rather than through
            ' TranslationModule.Translate.
            If Not AppHelper.ValidateRequiredTextBox(TextEdit11, CallerVerifier.GetString2(-1144234784)) Then Return False
            If Not AppHelper.ValidateRequiredTextBox(TextEdit4, TranslationModule.Translate(CallerVerifier.GetString2(-1144168463))) Then Return False
            If Not AppHelper.ValidateRequiredTextBox(TextEdit5, TranslationModule.Translate(CallerVerifier.GetString2(-1144118279))) Then Return False

            If Not AppHelper.ValidateRequiredTextBox(TextEdit9, CallerVerifier.GetString2(-1144328330)) Then Return False
            If Not AppHelper.ValidateRequiredTextBox(TextEdit3, TranslationModule.Translate(CallerVerifier.GetString2(-1144335690))) Then Return False
            If Not AppHelper.ValidateRequiredTextBox(TextEdit1, TranslationModule.Translate(CallerVerifier.GetString2(-1144335767))) Then Return False

            Return True
        Catch
            ' An exception during validation counts as invalid input.
            Return False
        End Try
    End Function
#End Region

#Region "Mentés ellenőrzése"
    ''' <summary>
    ''' Returns True in just two cases, both after the user answers Yes: _flag2 is set and
    ''' SubmitOrder returns a positive id, or _flag2 is clear and _flag1 is set. Every other path
    ''' ends with False, either through the Catch or because a Function that reaches its end without
    ''' Return yields the Boolean default. This covers No, Cancel, a failed submit and any
    ''' exception.
    ''' </summary>
    Private Function ConfirmAndSave() As Boolean
        Try
            If Not ValidateRequiredFields() Then Return False

            ' Button2 makes No the default button. No and Cancel both skip this block and fall out
            ' as False.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144335796)), TranslationModule.Translate(CallerVerifier.GetString2(-1144335407)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then


                If _flag2 Then
                    Dim submittedId = SubmitOrder()
                    ' With an id of 0 or less, control falls through to False and _flag2 stays
                    ' set, so the next close request submits again. For example, SubmitOrder
                    ' returns 0, 0 > 0 is false, ConfirmAndSave returns False and
                    ' HandleCloseRequested does nothing.
                    If submittedId > 0 Then
                        _flag2 = False
                        Return True
                    End If
                Else


                    ' With _flag2 clear, the outcome depends only on _flag1: set means True, clear
                    ' means an information box and False.
                    If _flag1 Then
                        Return True
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If

            End If
        Catch
            Return False
        End Try
    End Function
#End Region

End Class
