' Holds one data-entry form's state: integer ID lists, grid selection values, the constructor's
' order type and customer inputs, and the fields the save code uses. The constructor runs designer
' setup and then stores its arguments. Dispose releases the designer's component container before
' the base form cleans up.
Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Private souCusId_s As List(Of Integer) = New List(Of Integer)
    Private _intListTwo As List(Of Integer) = New List(Of Integer)
    Private _intListThree As List(Of Integer) = New List(Of Integer)
    Private typeSup_s As List(Of Integer) = New List(Of Integer)

    Private DocumentName As String = String.Empty
    Private gridView_Cont_Count As Integer = 0
    ''' <summary>
    ''' Held as a Byte, so values must lie between 0 and 255; the same limit applies to
    ''' gridView_Cost_Id and tpeSupIdFromFormSys.
    ''' </summary>
    Private gridView_Cont_Id As Byte = 0
    Private gridView_Cont_Name As String = String.Empty

    Private gridView_Cost_Id As Byte = 0
    Private gridView_Cost_Name As String = String.Empty

    Private gridView_Cat_Count As Integer = 0
    Private tpeSupIdFromFormSys As Byte = 0
    Private gridView_Cat_Name As String = String.Empty

    Private orderTypeInput As Integer
    Private cusIdInput As String
    Private cusNameInput As String
    Private flagLoadForm As Boolean = True

    ' Read and written by the save code; no piece declared them.
    Private _firstRecordId As Integer
    Private _secondAccountId As Integer
    Private _firstAccountId As Integer
    Private _projectEntryId As Integer
    Private _insertColumns As String
    Private _insertValues As String
    ''' <summary>
    ''' Created empty rather than left as Nothing, so IDs can be added without a null check.
    ''' </summary>
    Private _insertedIds As List(Of Integer) = New List(Of Integer)
    Private _linkToProject As Boolean

    ''' <summary>
    ''' If called with no arguments, order type is 1 and the customer id and name are empty strings;
    ''' they are stored without checks.
    ''' </summary>
    Public Sub New(Optional orderType As Integer = 1, Optional cusId As String = "", Optional cusName As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        orderTypeInput = orderType
        cusIdInput = cusId
        cusNameInput = cusName
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipping this on a finalizer call (disposing False) avoids touching managed objects that
        ' may already be gone.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
