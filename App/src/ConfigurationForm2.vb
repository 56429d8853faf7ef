' Declares the editor controls of a DevExpress form as WithEvents fields, so that event handlers
' bound through Handles clauses follow whichever control is assigned to each field. When an
' instance is built, four repository editor items are created and then the constructor runs
' InitializeComponent. Dispose releases the _components container and then the base form. The
' class is NotInheritable, so no other form can derive from it.
Imports System.ComponentModel
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraReports.UI
Imports AlnoLin
Imports Newtonsoft.Json
Imports RestSharp
Imports WinSCP
Imports System.IO.Compression
Imports Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ConfigurationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields unhooks its Handles-bound
    ''' handlers from the old control and hooks them to the new one. Friend makes the fields
    ''' reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents GetTimeoutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTimeoutLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFormatLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetFormatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetThemeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetRegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetRegionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetCurrencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetCurrencyLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetDuplexLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLanguageLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetPaperLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetCopiesLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetColorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DuplexLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetMarginLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetPrinterLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetEnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents SetCountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetShowCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetOrientationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetPaperLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetConfirmCheck As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Field initializers run when the instance is constructed, before the constructor body calls
    ''' InitializeComponent, so these repository items already exist by then.
    ''' </summary>
    Dim _gridSearchItem As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Dim _listLookUpItem As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _lookUpRepository2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _lookUpRepository3 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' It starts as Nothing, like any String field that has not been assigned.
    ''' </summary>
    Dim _lastValue As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Checking disposing keeps the managed container untouched when the call comes from
        ' finalization. AndAlso short-circuits, so a form that has no container does not throw
        ' here.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base call runs whether disposing is True or False, so the form's own cleanup happens
        ' in both cases.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These fields follow the same WithEvents rule as the control fields declared above.
    ''' </summary>
    Friend WithEvents NineteenthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TwentiethLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BE_FiscaleCodicePaese As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BE_FiscalePartitaIva As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents be_fiscalesapurlgetinviofatturaazienda As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CHK_matcliINDIRIZZO_FATTURAZIONE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SpinEditDPFCertificaVersioneTrattamento As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SPIN_FiscaleAliquotaiva As DevExpress.XtraEditors.SpinEdit
End Class
