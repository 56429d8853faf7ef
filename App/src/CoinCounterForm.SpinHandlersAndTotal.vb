' Counts money by denomination. Fifteen spin editors hold the count of each note or coin, from 500
' down to 0.01. Every change to one of them runs UpdateSpinState, which recolours the spinner,
' enables or disables its picture and recomputes the grand total into TotalTextBox. The Load
' handler gathers the spinners into _editBoxes in descending denomination order, so SaveAndClose
' can copy them by index into the entry editor form's price_array when _startFlag is set. The
' increment and decrement routines only change EditValue and rely on the change event to update
' the state and the total.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class CoinCounterForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each cent denomination has a picture, a spinner and a minus button, and the picture's
    ''' Enabled state follows whether its spinner holds a nonzero count.
    ''' </summary>
    Friend WithEvents TenCentPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TenCentSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpareButtonOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FiveCentMinusButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FiveCentPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents FiveCentSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpareButtonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TwoCentMinusButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TwoCentPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TwoCentSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpareButtonThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OneCentMinusButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OneCentPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents OneCentSpin As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' CalculateTotal writes the computed sum here, and SaveAndClose copies it out.
    ''' </summary>
    Friend WithEvents TotalTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CoinsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResultGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SpareButtonFour As DevExpress.XtraEditors.SimpleButton

    Private Sub LoadSpinners(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The index order is shared by SaveAndClose and price_array: slot 0 is the 500
            ' spinner, slot 10 the 0.2 spinner, and slots 11 to 14 the 0.1, 0.05, 0.02 and 0.01
            ' spinners, matching the multipliers in CalculateTotal.
            _editBoxes(0) = Me.SpinEdit01
            _editBoxes(1) = Me.SpinEdit02
            _editBoxes(2) = Me.SpinEdit03
            _editBoxes(3) = Me.SpinEdit04
            _editBoxes(4) = Me.SpinEdit05
            _editBoxes(5) = Me.SpinEdit06
            _editBoxes(6) = Me.SpinEdit07
            _editBoxes(7) = Me.SpinEdit08
            _editBoxes(8) = Me.SpinEdit09
            _editBoxes(9) = Me.SpinEdit10
            _editBoxes(10) = Me.SpinEdit11
            _editBoxes(11) = Me.TenCentSpin
            _editBoxes(12) = Me.FiveCentSpin
            _editBoxes(13) = Me.TwoCentSpin
            _editBoxes(14) = Me.OneCentSpin
        Catch ex As Exception
            ' Errors become a timed alert instead of propagating, so the form still loads.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SaveAndClose(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' The total is copied before the array, so the target text edit receives it even when
            ' _startFlag is off.
            If Not _textEdit2 Is Nothing Then _textEdit2.EditValue = TotalTextBox.EditValue
            If _startFlag Then
                ' The bound 14 matches the fifteen slots filled by LoadSpinners. Each value is
                ' converted to Decimal, and a failed conversion jumps to the alert with the
                ' earlier slots already written.
                For index As Integer = 0 To 14
                    ServiceRegistry.GetEntryEditorForm.price_array(index) = CType(_editBoxes(index).EditValue, Decimal)
                Next
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Close sits in Finally, so the form closes even after a failed save.
            Close()
        End Try
    End Sub
    Private Sub CloseForm(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Closes without copying the total or the counts anywhere.
        Close()
    End Sub

    Private Sub CalculateTotal()
        Try
            ' Sums count times face value across all fifteen spinners, with late-bound arithmetic
            ' on EditValue. For example, 2 at 500, 1 at 0.5 and 3 at 0.01 give 1000 + 0.5 + 0.03 =
            ' 1000.53.
            TotalTextBox.EditValue = (SpinEdit01.EditValue * 500) + (SpinEdit02.EditValue * 200) + (SpinEdit03.EditValue * 100) + (SpinEdit04.EditValue * 50) + (SpinEdit05.EditValue * 20) + (SpinEdit06.EditValue * 10) + (SpinEdit07.EditValue * 5)
            ' Adds the remaining denominations to the partial sum stored by the line above, so
            ' that line must run first.
            TotalTextBox.EditValue += (SpinEdit08.EditValue * 2) + (SpinEdit09.EditValue * 1) + (SpinEdit10.EditValue * 0.5) + (SpinEdit11.EditValue * 0.2) + (TenCentSpin.EditValue * 0.1) + (FiveCentSpin.EditValue * 0.05) + (TwoCentSpin.EditValue * 0.02) + (OneCentSpin.EditValue * 0.01)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' All fifteen change handlers share this routine. A count of zero gives black text and a
    ''' disabled picture, and any other value gives red text and an enabled picture. It then
    ''' recomputes the whole total instead of adjusting it by the changed amount.
    ''' </summary>
    Private Sub UpdateSpinState(ByVal spinEdit As SpinEdit, pictureEdit As PictureEdit)
        Try
            If spinEdit.EditValue = 0 Then
                spinEdit.ForeColor = Color.Black
                pictureEdit.Enabled = False
            Else
                spinEdit.ForeColor = Color.Red
                pictureEdit.Enabled = True
            End If
            CalculateTotal()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each decrement and increment routine changes EditValue by one. The EditValueChanged event
    ''' that follows updates the colour, the picture and the total. These routines carry no Handles
    ''' clause in this part of the class.
    ''' </summary>
    Private Sub DecrementFiveHundred(sender As Object, e As EventArgs)
        With SpinEdit01
            .EditValue = .EditValue - 1
        End With
    End Sub

    Private Sub IncrementFiveHundred(sender As Object, e As EventArgs)
        With SpinEdit01
            .EditValue = .EditValue + 1
        End With
    End Sub

    ''' <summary>
    ''' Each change handler pairs a spinner with the picture that has the same number suffix.
    ''' </summary>
    Private Sub OnFiveHundredChanged(sender As Object, e As EventArgs) Handles SpinEdit01.EditValueChanged
        UpdateSpinState(SpinEdit01, PictureEdit01)
    End Sub

    Private Sub DecrementTwoHundred(sender As Object, e As EventArgs)
        With SpinEdit02
            .EditValue = .EditValue - 1
        End With
    End Sub

    Private Sub IncrementTwoHundred(sender As Object, e As EventArgs)
        With SpinEdit02
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub OnTwoHundredChanged(sender As Object, e As EventArgs) Handles SpinEdit02.EditValueChanged
        UpdateSpinState(SpinEdit02, PictureEdit02)
    End Sub

    Private Sub OnOneHundredChanged(sender As Object, e As EventArgs) Handles SpinEdit03.EditValueChanged
        UpdateSpinState(SpinEdit03, PictureEdit03)
    End Sub
    Private Sub OnFiftyChanged(sender As Object, e As EventArgs) Handles SpinEdit04.EditValueChanged
        UpdateSpinState(SpinEdit04, PictureEdit04)
    End Sub
    Private Sub OnTwentyChanged(sender As Object, e As EventArgs) Handles SpinEdit05.EditValueChanged
        UpdateSpinState(SpinEdit05, PictureEdit05)
    End Sub
    Private Sub OnTenChanged(sender As Object, e As EventArgs) Handles SpinEdit06.EditValueChanged
        UpdateSpinState(SpinEdit06, PictureEdit06)
    End Sub
    Private Sub OnFiveChanged(sender As Object, e As EventArgs) Handles SpinEdit07.EditValueChanged
        UpdateSpinState(SpinEdit07, PictureEdit07)
    End Sub
    Private Sub OnTwoChanged(sender As Object, e As EventArgs) Handles SpinEdit08.EditValueChanged
        UpdateSpinState(SpinEdit08, PictureEdit08)
    End Sub
    Private Sub OnOneChanged(sender As Object, e As EventArgs) Handles SpinEdit09.EditValueChanged
        UpdateSpinState(SpinEdit09, PictureEdit09)
    End Sub
    ''' <summary>
    ''' The Handles clause writes spinEdit10 in lower case. Visual Basic names are case-insensitive,
    ''' so it refers to the same SpinEdit10 field.
    ''' </summary>
    Private Sub OnHalfChanged(sender As Object, e As EventArgs) Handles spinEdit10.EditValueChanged
        UpdateSpinState(SpinEdit10, PictureEdit10)
    End Sub
    Private Sub OnTwentyCentChanged(sender As Object, e As EventArgs) Handles spinEdit11.EditValueChanged
        UpdateSpinState(SpinEdit11, PictureEdit11)
    End Sub

    ''' <summary>
    ''' The four cent spinners are wired here through Handles.
    ''' </summary>
    Private Sub OnTenCentChanged(sender As Object, e As EventArgs) Handles TenCentSpin.EditValueChanged
        UpdateSpinState(TenCentSpin, TenCentPicture)
    End Sub
    Private Sub OnFiveCentChanged(sender As Object, e As EventArgs) Handles FiveCentSpin.EditValueChanged
        UpdateSpinState(FiveCentSpin, FiveCentPicture)
    End Sub
    Private Sub OnTwoCentChanged(sender As Object, e As EventArgs) Handles TwoCentSpin.EditValueChanged
        UpdateSpinState(TwoCentSpin, TwoCentPicture)
    End Sub
    Private Sub OnOneCentChanged(sender As Object, e As EventArgs) Handles OneCentSpin.EditValueChanged
        UpdateSpinState(OneCentSpin, OneCentPicture)
    End Sub

    ''' <summary>
    ''' Same pattern as the other decrements, applied to the 100 spinner.
    ''' </summary>
    Private Sub DecrementOneHundred(sender As Object, e As EventArgs)
        With SpinEdit03
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementFifty(sender As Object, e As EventArgs)
        With SpinEdit04
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementTwenty(sender As Object, e As EventArgs)
        With SpinEdit05
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementTen(sender As Object, e As EventArgs)
        With SpinEdit06
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementFive(sender As Object, e As EventArgs)
        With SpinEdit07
            .EditValue = .EditValue - 1
        End With
    End Sub

    Private Sub DecrementTwo(sender As Object, e As EventArgs)
        With SpinEdit08
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementOne(sender As Object, e As EventArgs)
        With SpinEdit09
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementHalf(sender As Object, e As EventArgs)
        With SpinEdit10
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementTwentyCent(sender As Object, e As EventArgs)
        With SpinEdit11
            .EditValue = .EditValue - 1
        End With
    End Sub
    ''' <summary>
    ''' Only the four cent minus buttons are bound with Handles in this part of the class.
    ''' </summary>
    Private Sub DecrementTenCent(sender As Object, e As EventArgs) Handles TenCentMinusButton.Click
        With TenCentSpin
            .EditValue = .EditValue - 1
        End With
    End Sub
    Private Sub DecrementFiveCent(sender As Object, e As EventArgs) Handles FiveCentMinusButton.Click
        With FiveCentSpin
            .EditValue = .EditValue - 1
        End With
    End Sub

    Private Sub DecrementTwoCent(sender As Object, e As EventArgs) Handles TwoCentMinusButton.Click
        With TwoCentSpin
            .EditValue = .EditValue - 1
        End With
    End Sub

    Private Sub DecrementOneCent(sender As Object, e As EventArgs) Handles OneCentMinusButton.Click
        With OneCentSpin
            .EditValue = .EditValue - 1
        End With
    End Sub

    ''' <summary>
    ''' The increment routines mirror the decrements for the 100, 50, 20, 10 and 5 spinners.
    ''' </summary>
    Private Sub IncrementOneHundred(sender As Object, e As EventArgs)
        With SpinEdit03
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementFifty(sender As Object, e As EventArgs)
        With SpinEdit04
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementTwenty(sender As Object, e As EventArgs)
        With SpinEdit05
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementTen(sender As Object, e As EventArgs)
        With SpinEdit06
            .EditValue = .EditValue + 1
        End With
    End Sub

    Private Sub IncrementFive(sender As Object, e As EventArgs)
        With SpinEdit07
            .EditValue = .EditValue + 1
        End With
    End Sub
End Class
