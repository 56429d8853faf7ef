' Mirrors a local category hierarchy onto a WooCommerce store and reconciles a product attribute
' by slug. SyncCategoryTreeAsync walks each category's parent chain in AttributeTable. It then
' handles that chain from the topmost ancestor down, so a parent is dealt with before its child.
' New categories are appended to the shared Categories list, which catAlreadyExists receives on
' every later step, and are written back through fillRowCat. AddProductAttributeAsync looks for a
' listed attribute with the same slug and updates it when the names differ.
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports System.Net.Mail
Imports DevExpress.Spreadsheet
Imports RestSharp
Imports Newtonsoft.Json
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3
Imports DevExpress.XtraPdfViewer.Commands
Imports Ionic.Zip

Partial Public NotInheritable Class WooCommerceSync

    ''' <summary>
    ''' Returns True once at least one category was created, even when a later step fails and the
    ''' function returns early. IsRoot is declared outside the row loop and is reset only when a row
    ''' has a positive parent.
    ''' </summary>
    Private Shared Async Function SyncCategoryTreeAsync(WcObject As WCObject, CategoriesTable As DataTable, AttributeTable As DataTable, CategoryTable As DataTable, Categories As List(Of ProductCategory)) As Task(Of Boolean)
        Dim AnyAdded As Boolean = False
        Try
            Dim IsRoot As Boolean = False
            ' IdPath holds the category's own id followed by each ancestor id found, nearest
            ' first.
            Dim IdPath As New List(Of Integer)
            Dim IdsToKeep As New List(Of Integer)
            For Each CurrentRow As DataRow In CategoriesTable.Rows
                IdPath.Clear()
                IdPath.Add(CInt(CurrentRow(CallerVerifier.GetString2(-1144428399))))
                IdsToKeep.Clear()
                ' Rows.Find needs a primary key on AttributeTable. If the row is absent, the
                ' category is treated as having no parent and is skipped below.
                Dim ParentRow As DataRow = AttributeTable.Rows.Find(CurrentRow(CallerVerifier.GetString2(-1144428399)))
                ' When the row is missing or its parent value is zero or less, IdPath keeps only
                ' the category itself, and the loop at the end still handles it if its row exists.
                If ParentRow IsNot Nothing AndAlso ParentRow(CallerVerifier.GetString2(-1143203453)) > 0 Then
                    IdsToKeep.Add(getRowRemoteCat(CategoryTable, CStr(ParentRow(CallerVerifier.GetString2(-1143203453)))))
                    IsRoot = False
                    Dim CurrentParentId As Integer = CInt(ParentRow(CallerVerifier.GetString2(-1143203453)))
                    Dim ChildIndex As Integer = -1
                    ' Example: category 5 has parent 3, 3 has parent 1, and 1 has parent 0. The
                    ' walk adds 3 and then 1, giving IdPath 5, 3, 1. It stops once Find(0) finds
                    ' no row, or when the cycle check below sets IsRoot.
                    Do
                        ParentRow = AttributeTable.Rows.Find(CurrentParentId)
                        If ParentRow IsNot Nothing Then
                            ' Ends the walk when an ancestor points back to the category visited
                            ' just before it or is already on the path, which starts with the
                            ' category itself, so a cyclic parent chain cannot loop forever.
                            If ChildIndex <> ParentRow(CallerVerifier.GetString2(-1143203453)) And Not IdPath.Contains(CInt(ParentRow(CallerVerifier.GetString2(-1144428399)))) Then
                                ChildIndex = CurrentParentId
                                CurrentParentId = CInt(ParentRow(CallerVerifier.GetString2(-1143203453)))
                                IdPath.Add(CInt(ParentRow(CallerVerifier.GetString2(-1144428399))))
                                IdsToKeep.Add(getRowRemoteCat(CategoryTable, CStr(ParentRow(CallerVerifier.GetString2(-1143203453)))))
                            Else
                                IsRoot = True
                            End If
                        End If
                    Loop Until ParentRow Is Nothing Or IsRoot
                Else
                    IdsToKeep.Add(0)
                End If

                ' Walking IdPath backwards handles the example in the order 1, 3, 5, so each
                ' ancestor is processed before its child.
                For CurrentIndex As Integer = IdPath.Count - 1 To 0 Step -1
                    ParentRow = AttributeTable.Rows.Find(IdPath(CurrentIndex))
                    If ParentRow IsNot Nothing Then
                        Dim CurrentCategory As ProductCategory = Nothing
                        ' Only outcomes 2 and 1 lead to a remote call; any other value leaves this
                        ' category untouched.
                        Dim Outcome As Integer = catAlreadyExists(CategoryTable, Categories, ParentRow, CurrentCategory)
                        Dim CreatedCategory As ProductCategory
                        ' A created category joins Categories, so catAlreadyExists sees it for the
                        ' remaining path entries and rows.
                        If Outcome = 2 Then
                            CreatedCategory = Await add(WcObject, CategoryTable, ParentRow)
                            If CreatedCategory Is Nothing Then
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794562) & ParentRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794593), 10000)
                                ' A failed create stops the whole sync, leaving the rest of this
                                ' path and all later rows unprocessed.
                                Return AnyAdded
                            End If
                            AnyAdded = True
                            Categories.Add(CreatedCategory)
                            fillRowCat(CategoryTable, Categories, CreatedCategory)
                        ElseIf Outcome = 1 Then
                            ' Outcome 1 passes the CurrentCategory found by catAlreadyExists to
                            ' the upload. Here fillRowCat runs before the Nothing check, the
                            ' reverse of the create branch.
                            CreatedCategory = Await UploadCategoryImageAsync(WcObject, CategoryTable, ParentRow, CurrentCategory)
                            fillRowCat(CategoryTable, Categories, CreatedCategory)
                            If CreatedCategory Is Nothing Then
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794562) & ParentRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794198), 10000)
                                Return AnyAdded
                            End If
                        End If
                    End If
                Next
            Next
            Return AnyAdded
        Catch [Error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797053) & [Error].Message.ToString(), 10000)
            Return AnyAdded
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 when Attributes already holds an attribute with the same slug, whether or not it
    ''' needed an update. Returns 0 when none matches or a call throws.
    ''' </summary>
    Private Shared Async Function AddProductAttributeAsync(WcObject As WCObject, Attributes As List(Of ProductAttribute), SourceAttribute As ProductAttribute) As Task(Of Integer)
        Try
            Dim CurrentAttribute As New ProductAttribute()
            For Each CurrentAttribute In Attributes
                ' Slug is the match key, so a changed name is sent as an update under the matched
                ' attribute's id.
                If CurrentAttribute.slug = SourceAttribute.slug Then
                    If CurrentAttribute.name <> SourceAttribute.name Then
                        ' The update uses the matched attribute's id, so an empty id throws on .Value
                        ' and ends in the Catch with 0.
                        CurrentAttribute = Await WcObject.Attribute.Update(CurrentAttribute.id.Value, SourceAttribute, Nothing)
                    End If
                    ' The first slug match ends the search, and later entries with the same slug
                    ' are never checked.
                    Return 1
                End If
            Next
            Return 0
        Catch Failure As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793888) & Failure.Message.ToString(), 10000)
            Return 0
        End Try
    End Function

End Class
