Partial Public NotInheritable Class SettingsForm6
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer
    Private _lookUpEditItem1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem3 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem4 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem5 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem6 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem7 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem8 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem9 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem10 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem11 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _comboBoxItem As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
