' A DevExpress form, created with a filter string that it keeps in a field, which frees its
' designer components when disposed.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Map.Kml
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports RestSharp
Imports Excel
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Model
Imports AlnoLin

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BulkDeleteForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form Designer tarafından gerekli
    Private components As System.ComponentModel.IContainer


    Dim _filterValue As String
    Dim _itemList() As String
    Dim _itemText, _commandText As String

    Public Sub New(ByVal filterValue As String)
        InitializeComponent()
        ' The value is assigned after InitializeComponent, so it is not yet set while the designer
        ' controls are being built.
        _filterValue = filterValue
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is disposed only on an explicit dispose, and the base call still
        ' follows.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
