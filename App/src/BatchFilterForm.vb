' A DevExpress XtraForm partial class that declares the form's controls: a main panel, two group
' boxes, many buttons, date editors, checked combo boxes, check boxes, a lookup editor, a progress
' bar and labels. Each control is held in a Friend WithEvents field, so other code in the same
' assembly can reach it and event handlers can bind to it with Handles clauses. The constructor
' runs InitializeComponent before anything else. Dispose releases the component container and then
' the base form.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchFilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new control to it moves any Handles-bound
    ''' handlers to the new instance, and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents _panelMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _buttonPrimary As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _buttonSecondary As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelFirst As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelSecond As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The date editors come in pairs, and each has its own field. Code that reads them must handle
    ''' each control separately, since no collection ties the pair together.
    ''' </summary>
    Friend WithEvents _dateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _buttonClearFrom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _checkedListFirst As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _labelThird As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkedListSecond As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _labelFourth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelFifth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelSixth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonAction14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkFirst As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkSecond As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkedListThird As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _labelSeventh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonAction15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelEighth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelNinth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonAction20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonAction25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelTenth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelEleventh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateThird As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateFourth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _checkThird As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _buttonAction26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelTwelfth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpSelector As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelThirteenth As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Starts as a non-Nothing string, so reading it before any assignment does not require a
    ''' Nothing check.
    ''' </summary>
    Private _filterText As String = String.Empty

    ''' <summary>
    ''' Any setup added to this constructor belongs after the InitializeComponent call. Code placed
    ''' before that call would run before the designer setup has happened.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose passes disposing as True, and only that path touches the
        ' container. AndAlso skips the call when no container was ever assigned.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' Runs on both paths, so the base form releases its own resources whether the call comes
        ' from Dispose or from finalization.
        MyBase.Dispose(disposing)
    End Sub

End Class
