Partial NotInheritable Class EntryEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents OwnerLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents OwnerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FilterItem As DevExpress.XtraBars.BarCheckItem
End Class
