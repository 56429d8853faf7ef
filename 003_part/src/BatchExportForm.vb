Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Snap
Imports System.Net.Mail
Imports MimeKit


Imports MimeKit.Text
Imports DevExpress.XtraPrinting.Native
Imports System.ComponentModel
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.Export.Xl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchExportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


    ''' <summary>
    ''' The constructor stores this value exactly as the caller passes it, including Nothing,
    ''' without any check.
    ''' </summary>
    Private _sessionTag As String
    ''' <summary>
    ''' Nothing is assigned to these fields here, so each one starts as Nothing and must be checked
    ''' before it is used.
    ''' </summary>
    Private _pendingItems As String()
    Private _filterText As String
    Private _commandText As String

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents field stays Nothing until it
    ''' does. Any line placed before it that touches a control would throw a NullReferenceException.
    ''' </summary>
    Sub New(ByVal sessionTag As String)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _sessionTag = sessionTag

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call and False when the finalizer runs. On
        ' the finalizer path, managed objects may already be collected, so the container is
        ' disposed only on the explicit path. The null check covers the case where no container
        ' was ever created.
        If Disposing AndAlso _components IsNot Nothing Then
            ' This disposes the components registered in the container, not the controls on the
            ' form. The base class cleans up the controls.
            _components.Dispose()
        End If
        ' This runs on both paths and after the container is released. It disposes the child
        ' controls and frees the window handle, so skipping it would leave those resources open.
        MyBase.Dispose(Disposing)
    End Sub

End Class
