' Declares the controls of a DevExpress data-entry form as Friend WithEvents fields, in two
' groups: a bar layer (a bar manager, two bars, button and static items, four dock controls, two
' check-edit repository items) and an editor layer of text, lookup and date editors with labels
' and plain buttons. Because every field is WithEvents, any Handles clause elsewhere in the class
' binds to whatever object the field currently holds.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' In XtraBars, bars and their items belong to a bar manager and are docked into BarDockControl
    ''' instances like the four below.
    ''' </summary>
    Friend WithEvents BarManager1 As BarManager
    Friend WithEvents MainBar As Bar
    Friend WithEvents FirstBarButton As BarButtonItem
    Friend WithEvents SecondBarButton As BarButtonItem
    Friend WithEvents ThirdBarButton As BarButtonItem
    Friend WithEvents FourthBarButton As BarButtonItem
    Friend WithEvents SecondaryBar As Bar
    Friend WithEvents FifthBarButton As BarButtonItem
    Friend WithEvents SixthBarButton As BarButtonItem
    ''' <summary>
    ''' Repository items describe an in-place editor used by bar items or grid cells; they are not
    ''' controls themselves.
    ''' </summary>
    Friend WithEvents CheckEditItem As RepositoryItemCheckEdit
    Friend WithEvents TopDock As BarDockControl
    Friend WithEvents BottomDock As BarDockControl
    Friend WithEvents LeftDock As BarDockControl
    Friend WithEvents RightDock As BarDockControl
    Friend WithEvents MainStaticItem As BarStaticItem
    Friend WithEvents CheckEditOption As RepositoryItemCheckEdit
    Friend WithEvents FirstStaticItem As BarStaticItem
    Friend WithEvents SecondStaticItem As BarStaticItem
    Friend WithEvents ThirdStaticItem As BarStaticItem
    Friend WithEvents SeventhBarButton As BarButtonItem
    Friend WithEvents EighthBarButton As BarButtonItem
    Friend WithEvents NinthBarButton As BarButtonItem
    Friend WithEvents MainTextEdit As TextEdit
    Friend WithEvents FirstLabel As LabelControl
    Friend WithEvents SecondTextEdit As TextEdit
    Friend WithEvents SecondLabel As LabelControl
    Friend WithEvents ThirdTextEdit As TextEdit
    Friend WithEvents ThirdLabel As LabelControl
    ''' <summary>
    ''' A LookUpEdit picks from a bound list, and its EditValue holds the selected key rather than
    ''' the displayed text.
    ''' </summary>
    Friend WithEvents MainLookUp As LookUpEdit
    Friend WithEvents FourthLabel As LabelControl
    Friend WithEvents FirstButton As SimpleButton
    Friend WithEvents FourthTextEdit As TextEdit
    Friend WithEvents FifthLabel As LabelControl
    Friend WithEvents SecondButton As SimpleButton
    Friend WithEvents SixthLabel As LabelControl
    Friend WithEvents ThirdButton As SimpleButton
    Friend WithEvents SecondLookUp As LookUpEdit
    Friend WithEvents FifthTextEdit As TextEdit
    Friend WithEvents SeventhLabel As LabelControl
    Friend WithEvents SixthTextEdit As TextEdit
    Friend WithEvents EighthLabel As LabelControl
    Friend WithEvents SeventhTextEdit As TextEdit
    Friend WithEvents NinthLabel As LabelControl
    Friend WithEvents EighthTextEdit As TextEdit
    Friend WithEvents TenthLabel As LabelControl
    Friend WithEvents FourthButton As SimpleButton
    Friend WithEvents ThirdLookUp As LookUpEdit
    Friend WithEvents MainDateEdit As DateEdit
    Friend WithEvents EleventhLabel As LabelControl
    Friend WithEvents FourthLookUp As LookUpEdit
    ''' <summary>
    ''' This field is separate from EighthBarButton above, so code must reference the intended one.
    ''' </summary>
    Friend WithEvents EighthBarButtonItem As BarButtonItem
    Friend WithEvents TwelfthLabel As LabelControl
    Friend WithEvents FifthButton As SimpleButton
    Friend WithEvents FifthLookUp As LookUpEdit

End Class
