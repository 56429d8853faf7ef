Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchActionForm
    Inherits XtraForm

    Private Sub OnRunWithFilterClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim SqlKptString As String
                Dim i As Integer
                Dim lsData As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                SqlKptString = DatabaseHelper.ToSqlDateTime(GetDateEdit1().Text)
                If SqlKptString = String.Empty Then
                    SqlKptString = CallerVerifier.GetString2(-1144224437)
                Else
                    SqlKptString = CallerVerifier.GetString2(-1144101247) & SqlKptString & CallerVerifier.GetString2(-1144101247)
                End If

                Dim cz_IsActive As String = String.Empty
                If GetLookUpEdit1().EditValue = 0 Then
                    cz_IsActive = CallerVerifier.GetString2(-1142939008)
                ElseIf GetLookUpEdit1().EditValue = 1 Then
                    cz_IsActive = CallerVerifier.GetString2(-1142939039)
                End If
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    lsData.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144066343) & cz_IsActive & CallerVerifier.GetString2(-1144506537) & SqlKptString & CallerVerifier.GetString2(-1144354543) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If lsData.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, lsData, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunFromSourceClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit3(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142939060) & GetLookUpEdit3().EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunWithPrefixClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit3(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142939076) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938678) & GetLookUpEdit3().EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunFromTargetClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit2(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142938705) & GetLookUpEdit2().EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunWithPrefixTargetClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit2(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142938727) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938799) & GetLookUpEdit2().EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunFromOtherClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit5(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142938832) & GetLookUpEdit5().EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunFromAltClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit4(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142938396) & GetLookUpEdit4().EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunWithAltPrefixClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit5(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142938450) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938504) & GetLookUpEdit5().EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunWithSuffixClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit4(), String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142938543) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938143) & GetLookUpEdit4().EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunPlainClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim Data As New List(Of String)
                GetProgressBar().Properties.Step = 1
                GetProgressBar().Properties.PercentView = True
                GetProgressBar().Properties.Maximum = Me._selectedFiles.Length
                GetProgressBar().Properties.Minimum = 0
                GetProgressBar().EditValue = 0
                For i As Integer = 0 To Me._selectedFiles.Length - 1
                    GetProgressBar().PerformStep()
                    GetProgressBar().Update()
                    Application.DoEvents()
                    Data.Add(CallerVerifier.GetString2(-1142938152) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, GetProgressBar(), 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSlot104().SuppressRefresh = True
                ServiceRegistry.GetSlot104().RefreshItemClick(Nothing, Nothing)
                ServiceRegistry.GetSlot104().LoadSource(Me.SourcePaths)
                ServiceRegistry.GetSlot104().SuppressRefresh = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
