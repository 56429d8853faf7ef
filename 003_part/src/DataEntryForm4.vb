<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is a Friend WithEvents field, so handlers can attach to it through Handles
    ''' clauses and any code in the same assembly can reach it. Assigning a different control to one
    ''' of these fields moves its Handles handlers from the old instance to the new one. Renaming a
    ''' field breaks every Handles clause that names it.
    ''' </summary>
    ''' <summary>
    ''' DXErrorProvider shows an error icon and tooltip beside an editor. A mark stays until it is
    ''' set again with no error text, so a value the user has corrected keeps its icon until that
    ''' happens.
    ''' </summary>
    ''' <summary>
    ''' Each SearchLookUpEdit is declared just before the GridView with the same number. GridView is
    ''' the view type DevExpress uses for a SearchLookUpEdit's popup list, so that list's columns
    ''' and filtering are set on a grid view rather than on the editor itself.
    ''' </summary>
    ''' <summary>
    ''' SpinEdit holds its value as Decimal, not Integer, so whole-number use depends on how the
    ''' value is converted where it is read.
    ''' </summary>
    Friend WithEvents _label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label33 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These lists are Nothing until they are created. Calling Add or reading Count before that
    ''' throws NullReferenceException.
    ''' </summary>
    Private _intListOne As List(Of Integer)
    Private _intListFour As List(Of Integer)
    ''' <summary>
    ''' Integer and Byte fields start at 0 and Boolean fields start at False. An unset value
    ''' therefore looks the same as a stored 0 or False.
    ''' </summary>
    Private _intValue01 As Integer
    Private _intValue02 As Integer
    ''' <summary>
    ''' Byte holds only 0 to 255. With Visual Basic's default overflow checking, assigning 256 or -1
    ''' from an Integer throws OverflowException instead of wrapping.
    ''' </summary>
    Private _byteValue01 As Byte
    Private _intValue03 As Integer
    Private _byteValue02 As Byte
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. The &amp; operator and Len treat
    ''' Nothing as empty, but instance members such as Length throw NullReferenceException.
    ''' </summary>
    Private _stringValue01 As String
    Private _byteValue03 As Byte
    Private _stringValue02 As String
    Private _boolValue01 As Boolean
    Private _intValue04 As Integer
    Private _intValue05 As Integer
    Private _byteValue04 As Byte
    Private _intValue06 As Integer
    Private _byteValue05 As Byte
    Private _stringValue03 As String
    Private _intValue07 As Integer
    Private _stringValue04 As String
    Private _stringValue05 As String
    Private _stringValue06 As String
    Private _stringValue07 As String
    Private _intValue08 As Integer
    Private _boolValue02 As Boolean
    Private _stringValue08 As String

End Class
