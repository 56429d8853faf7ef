' Shows a picker dialog that fills a flow panel with one check button per row of a SQL query and
' lets the user keep a single button checked. The constructor only stores its arguments; the Load
' handler builds the buttons and pre-checks any preset choice; the click handler keeps the choice
' exclusive. The select button then applies the checked button's Tag in one of three ways:
' rewriting a saved XML record, calling a file text replacement, or writing back to the opener
' button and a DataTable. The form closes after every completed apply.
Imports DevExpress.XtraEditors

Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class CategoryPickerForm
#Region "تعريف المتغيرات العامة"
    ''' <summary>
    ''' Ids handed unchanged to ProcessingState.AddCheckButton for every button built on load.
    ''' </summary>
    Dim mygroupid As Integer
    Dim mytblid As Integer
    Dim myfieldid As Integer

    Dim myselectedservicetag As Integer

    Dim myopenbutton As DevExpress.XtraEditors.SimpleButton
    Dim myopenbuttonstr As String
    Dim myfieldstr As String
    Dim mysqlselect As Boolean
    Dim mysqltext As String
    Dim mytblname As String
    Dim myfieldname As String
    Dim myautoid As String
    Dim mylabelstr As Integer
    Dim myDatatable As DataTable
    Dim myfieldstrDatatable As String

    ''' <summary>
    ''' When above zero, the select button updates the saved record with this id instead of the
    ''' opener; it also keys IsPosted and KeepLatestFile.
    ''' </summary>
    Dim loaderror As Integer
    ''' <summary>
    ''' Tag of a button to pre-check on load; zero or less means none.
    ''' </summary>
    Dim loadnum As Integer
    ''' <summary>
    ''' Both this and magic_code must be non-empty for the select button to take the
    ''' ReplaceTextInFile path.
    ''' </summary>
    Dim jwt_string As String
    Dim magic_code As String

#End Region
    ''' <summary>
    ''' Only stores state; no data is read until Load, so the arguments must be final before the
    ''' form is shown.
    ''' </summary>
    Public Sub New(ByVal _mytable As DataTable, ByVal _fieldname As String, ByVal _Text As String, ByVal Sql As String _
                   , ByVal _myfieldid As Integer, ByVal _mygroupid As Integer, ByVal _mytblid As Integer,
                   ByVal _mysqlselect As Boolean, ByVal _myopenbuttonstr As String, ByVal _mytblname As String, ByVal _myfieldname As String, ByVal _myautoid As String, ByVal _mylabelstr As Integer,
                   ByVal _myopenbutton As DevExpress.XtraEditors.SimpleButton, ByVal _myfieldstr As String,
                   Optional ByVal _loaderror As Integer = 0, Optional ByVal _loadnum As Integer = 0, Optional ByVal jwt As String = "", Optional ByVal crm As String = "")

        InitializeComponent()


        loaderror = _loaderror
        loadnum = _loadnum
        myDatatable = _mytable
        myfieldstrDatatable = _fieldname
        jwt_string = jwt
        magic_code = crm
        Me.Text = _Text
        mysqltext = Sql
        myopenbutton = _myopenbutton
        myfieldstr = _myfieldstr

        myfieldid = _myfieldid
        mygroupid = _mygroupid
        mytblid = _mytblid
        mysqlselect = _mysqlselect
        myopenbuttonstr = _myopenbuttonstr
        mytblname = _mytblname
        myfieldname = _myfieldname
        myautoid = _myautoid
        mylabelstr = _mylabelstr
    End Sub
    Private Sub frmsksbindproduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dr As SqlDataReader = Nothing
        Dim r As OleDb.OleDbDataReader = Nothing
        Try
            Me.FlowLayoutPanel1.SuspendLayout()

            ' The DataAccess.IsDirty flag picks the data source: SqlClient through DataAccess, or
            ' OleDb through DataAccess2, running the same query text on either.
            If DataAccess.IsDirty Then

                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, mysqltext, True)

                If dr.HasRows Then

                    While dr.Read


                        ' Column 1 and then column 0 of each row are passed to AddCheckButton; the
                        ' query needs at least two columns or the indexer throws, and the catch
                        ' shows the error box.
                        ProcessingState.AddCheckButton(Me.FlowLayoutPanel1, dr(1), dr(0), myfieldid, mygroupid, mytblid, AddressOf FormButtonClick_new, mysqlselect, myopenbuttonstr, mytblname, myfieldname, myautoid, mylabelstr, Nothing)

                    End While
                End If

                dr.Close()

                dr = Nothing


            Else
                r = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, mysqltext, True)

                If r.HasRows Then

                    While r.Read


                        ProcessingState.AddCheckButton(Me.FlowLayoutPanel1, r(1), r(0), myfieldid, mygroupid, mytblid, AddressOf FormButtonClick_new, mysqlselect, myopenbuttonstr, mytblname, myfieldname, myautoid, mylabelstr, Nothing)


                    End While
                End If
                r.Close()

                r = Nothing

            End If

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1554"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        Finally
            ' Repeats the close for the case where an exception skipped the explicit Close above.
            If dr IsNot Nothing Then dr.Close()
            If r IsNot Nothing Then r.Close()
            Me.FlowLayoutPanel1.ResumeLayout()
            ' The caption count includes every control in the panel, so it is zero when the query
            ' returns no rows or fails.
            Me.GroupBox1.Text = TranslationModule.Translate("المنتجات المتاحة") + ":" + Me.FlowLayoutPanel1.Controls.Count.ToString()
            ' Pre-checking happens after all buttons exist: first the opener's current Tag, then
            ' loadnum, so the loadnum match is applied last.
            If Not myopenbutton Is Nothing Then ProcessingState.SetCheckedByTag(Me.FlowLayoutPanel1, True, myopenbutton.Tag)

            If loadnum > 0 Then
                ProcessingState.SetCheckedByTag(Me.FlowLayoutPanel1, True, loadnum)

            End If
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Fires on each toggle; only a check matters, and it unchecks every other button so at most
    ''' one stays checked. Unchecking leaves the others untouched. Errors, such as a sender that is
    ''' not a CheckButton, are swallowed.
    ''' </summary>
    Private Sub FormButtonClick_new(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim checkfill As DevExpress.XtraEditors.CheckButton

            checkfill = sender
            If checkfill.Checked Then

                myselectedservicetag = checkfill.Tag
                ProcessingState.SetCheckedExcept(Me.FlowLayoutPanel1, False, checkfill)


                Me.Text = TranslationModule.Translate("1556") + checkfill.Text
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closes without applying anything, leaving the opener and DataTable as they were.
    ''' </summary>
    Private Sub FormButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click

        Me.Close()

    End Sub


    Private Sub FormButtonClick_select(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton2.Click

        Try
            Dim mybutton As DevExpress.XtraEditors.CheckButton

            ' Branch order matters: no selection only warns and keeps the form open; loaderror
            ' wins over the token pair, and the opener write-back runs only when neither applies.
            mybutton = ProcessingState.FindChecked(Me.FlowLayoutPanel1)
            If mybutton Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("1557"), TranslationModule.Translate("1554"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            ElseIf loaderror > 0 Then
                updateproduct(mybutton.Tag)

                Exit Sub
            ElseIf jwt_string.Length > 0 And magic_code.Length > 0 Then

                If ProcessingState.ReplaceTextInFile(jwt_string, magic_code, mybutton.Tag, "777") Then
                    ' The active record's field is set only for this one code value, and only when
                    ' the replacement reports success; the form closes either way.
                    If magic_code = "actof" Then

                        ProcessingState.ActiveRecord.telerikid = mybutton.Tag
                    End If

                    GridHelper.ShowWarningNotice(TranslationModule.Translate("1174"))
                End If
                Me.Close()
                Exit Sub
            Else
                ' This branch needs an opener button; without one the access throws and the error
                ' is shown as a timed alert.
                myopenbutton.Tag = (mybutton.Tag)
                myopenbutton.Text = myfieldstr + TranslationModule.Translate("1558") + mybutton.Text + TranslationModule.Translate("1559")
                ' Only row 0 is written, so the table must hold at least one row when a field name
                ' is given.
                If myDatatable IsNot Nothing And myfieldstrDatatable.Length > 0 Then
                    myDatatable.Rows(0).BeginEdit()
                    myDatatable.Rows(0).Item(myfieldstrDatatable) = mybutton.Tag
                    myDatatable.Rows(0).EndEdit()
                End If

                Me.Close()
            End If


        Catch EX As Exception
            GridHelper.ShowTimedAlert(EX.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the latest saved XML snapshot for the loaderror record, sets its products row 0
    ''' "actof" to the chosen id, then saves it back and links the account. The Finally closes the
    ''' form on every path, including the early exit for a posted record.
    ''' </summary>
    Private Sub updateproduct(ByVal id As Integer)

        Try

            If ProcessingState.IsPosted(loaderror) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("1560"), TranslationModule.Translate("1554"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim myid As String
            Dim ds As DataSet

            Dim filename As String
            ' The returned id names the snapshot file inside the MainMenuHelper.LastQuery folder.
            myid = ProcessingState.KeepLatestFile(loaderror)

            filename = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, myid)

            ProcessingState.ExtractFlag(filename)
            ds = New DataSet()


            ds = New DataSet()
            ' ReadSchema restores the stored column types, so the id assignment below is typed
            ' like the saved column.
            ds.ReadXml(filename, XmlReadMode.ReadSchema)

            Dim dt As DataTable = ds.Tables("products")
            Dim dt2 As DataTable = ds.Tables("products_sarsaf")

            dt.Rows(0).BeginEdit()

            dt.Rows(0).Item("actof") = id


            dt.Rows(0).EndEdit()


            ' And does not short-circuit: SetAccountLink runs even if the snapshot save failed,
            ' and the success notice needs both to return True.
            If ImportService.SaveTableSnapshot(dt, dt2, loaderror) And ImportService.SetAccountLink(loaderror, id) Then
                GridHelper.ShowWarningNotice(TranslationModule.Translate("1561"))

            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("1562"), 10000)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Filters on every edit: a button stays visible only if its text contains the search text,
    ''' case-sensitive and ordinal. An empty search text matches all.
    ''' </summary>
    Private Sub txtsearch_pro_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtsearch_pro.EditValueChanged
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.FlowLayoutPanel1.SuspendLayout()

            ' Each panel control is cast to SimpleButton, so the panel must hold only button
            ' types.
            For Each btn As DevExpress.XtraEditors.SimpleButton In Me.FlowLayoutPanel1.Controls

                If btn.Text.Contains(Me.txtsearch_pro.Text) Then
                    btn.Visible = True

                Else
                    btn.Visible = False

                End If

            Next
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            Me.FlowLayoutPanel1.ResumeLayout()
        End Try
    End Sub


    Private Sub txtsearch_pro_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles txtsearch_pro.DoubleClick
        Try
            ' Passes 0 for the keyboard's loaderror argument, so the field value is never
            ' forwarded.
            openpages_main(Me.txtsearch_pro, Me.txtsearch_pro.Text, 0)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The loaderror parameter hides the field of the same name inside this method.
    ''' </summary>
    Private Sub openpages_main(ByVal mybuttontext As DevExpress.XtraEditors.TextEdit, ByVal strnamebutter As String, ByVal loaderror As Integer)
        Try

            Dim mymainpage As VirtualKeyboardForm


            mymainpage = New VirtualKeyboardForm(mybuttontext, strnamebutter, True, Nothing, False, True, False, loaderror, False, Nothing)
            ' Owning the keyboard form keeps it above this dialog and closes it when the dialog
            ' closes.
            Me.AddOwnedForm(mymainpage)
            mymainpage.Show()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("1554"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try


    End Sub
End Class
