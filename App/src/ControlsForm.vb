' Partial form class that holds form-wide state in fields and releases its designer component
' container when the form is disposed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid.Data

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ControlsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer


    Dim _currentPage As Integer
    Dim _lastGroupCount As Integer
    ''' <summary>
    ''' These tables are fields rather than locals, so each stays shared across every part of this
    ''' partial class for the form's lifetime.
    ''' </summary>
    Dim _primaryRecords, _lookupTable, _primaryItems, _primaryTotals, _secondaryRecords, _secondaryItems As DataTable
    Dim _secondaryExtras, _secondaryCities, _secondaryPrimaryTable, _secondaryLookupTable, _secondarySourceTable, _secondaryTargetTable, _tableStaging, _tableResults As DataTable
    Dim _tableExport As DataTable
    Dim _currentFilter As String
    Dim _reportTitle As String = "rtjii+4xjPNZNJAOn9hwIzRlGar/qubjo+urc474LnQ="
    Dim _errorLog As String = String.Empty
    Dim _reportKey As String

    Public Sub New()


        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Inicializar cualquier iniciación.

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, and only
        ' if a container was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on both paths so the form's own resources are always freed.
        MyBase.Dispose(disposing)
    End Sub

End Class
