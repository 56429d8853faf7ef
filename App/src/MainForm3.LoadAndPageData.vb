' Prepares the form when it loads. It shows a wait form, checks the database connection and a
' scalar flag, then reads a stored string that is decrypted with the machine and user keys.
' Whether that string is empty picks the path: a non-empty string is shown, locks several controls
' and leads to LoadRecord, while an empty one leads to LoadPageData. _flag3 is set only after a
' good connection and a non-zero flag, and it gates both loaders. LoadPageData fills the rate,
' amount and label fields from stored procedures and always ends by refreshing the grid and the
' totals.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class MainForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These controls are declared WithEvents, so Handles clauses can bind to their events.
    ''' </summary>
    Friend WithEvents FirstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NinthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValueTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents SecondLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents TitleTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FifthCheckBox As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Handles both Load and the form's own KeyDown, so the whole sequence below runs again on each
    ''' such key press.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load, Me.KeyDown
        Try
            ' Shows the wait form for the rest of the load; the Finally block closes it on every
            ' path, including after an exception.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If DataAccess.TestActiveConnection(False) = True Then
                ' A zero result means the form cannot be used, so the user is told and the form is
                ' closed; any other value sets _flag3, which later lets a loader run.
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    ' Closes the wait form first, so the error dialog appears without it on top.
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Else
                    _flag3 = True
                End If
            Else
                ' If the connection test fails, _flag3 is not set here, so neither LoadRecord nor
                ' LoadPageData runs below, and SimpleButton1 is turned off.
                SimpleButton1.Enabled = False
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' The two keys read here are the key material for AesCrypto.Decrypt below, so they
            ' must be read before the stored string is decrypted.
            OpenTag = LicenseManager.ReadMachineKey()
            CloseTag = LicenseManager.ReadUserKey()
            _cacheContent = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            ' A non-empty stored string is decrypted and shown, and TextEdit25, SimpleButton1,
            ' RadioGroup1 and both group controls are disabled with _flag2 set to False; an empty
            ' string shows translated text instead and sets _flag2 to True.
            If (_cacheContent.Length > 0) Then
                _cacheContent = AesCrypto.Decrypt(_cacheContent, OpenTag, CloseTag, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                LabelControl15.Text = _cacheContent
                TextEdit25.Enabled = False
                SimpleButton1.Enabled = False
                RadioGroup1.Enabled = False
                GroupControl1.Enabled = False
                GroupControl2.Enabled = False
                _flag2 = False
                If _flag3 = True Then
                    LoadRecord()
                End If
                ' FormLauncher is enabled only when the stored setting equals 1; any other value
                ' disables it.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144336600), True) = 1 Then
                    FormLauncher.IsEnabled = True
                Else
                    FormLauncher.IsEnabled = False
                End If
                ' Both branches end by calling UpdateAdvancedVisibility, after _flag2 has been set
                ' for that branch.
                UpdateAdvancedVisibility()
            Else
                LabelControl15.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144165971))
                _flag2 = True
                If _flag3 = True Then
                    LoadPageData()
                End If
                UpdateAdvancedVisibility()
            End If
            ' Only when DefaultTitle is 2 are the two link texts replaced and the three picture
            ' edits given the same bitmap.
            If MainMenuHelper.DefaultTitle = 2 Then
                FirstLink.Text = CallerVerifier.GetString2(-1144167143)
                SecondLink.Text = CallerVerifier.GetString2(-1144166687)
                PictureEdit4.Image = ImageResources.GetBitmap57()
                PictureEdit3.Image = ImageResources.GetBitmap57()
                PictureEdit2.Image = ImageResources.GetBitmap57()
            End If
        Catch ex As Exception
            ' Any exception from the steps above is shown as an error dialog, and the remaining
            ' steps of the Try block are skipped.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translation of the form runs in Finally, so the controls are translated even when
            ' loading failed partway.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub LoadPageData()
        Try
            Try
                ' If any of the three steps in this inner block fails, DiscountPercent falls back
                ' to 24 and the label gets a different suffix. If the failure comes at the
                ' ValueTextBox read, DiscountPercent was already set from the query, but it is
                ' still overwritten with 24.
                DiscountPercent = DataAccess.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144336577))
                Me.LabelControl18.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1144118488) & DiscountPercent.ToString & CallerVerifier.GetString2(-1144228239)
                Me.ValueTextBox.EditValue = DataAccess.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144336148))
            Catch ex As Exception
                DiscountPercent = 24
                Me.LabelControl18.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1144336215)
            End Try

            ' LookUpEdit1 is bound only when the procedure returns rows, and its selection is then
            ' set to 2; with no rows it keeps its previous list.
            Dim dr As SqlDataReader = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), CallerVerifier.GetString2(-1144336218), Nothing)
            If dr.HasRows Then
                DataAccess.BindLookUpFromReader(Me.LookUpEdit1, dr, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144336231), String.Empty, False, 12)
                Me.LookUpEdit1.EditValue = 2
            End If

            ' The procedure parameter holds DefaultTitle converted to Int16, and the same value is
            ' passed again to the second procedure below.
            Dim csprm, csprmm As SqlParameter
            Dim lst As New List(Of SqlParameter)
            csprm = New SqlParameter
            csprm.ParameterName = CallerVerifier.GetString2(-1144166153)
            csprm.DbType = DbType.String
            csprm.Value = Convert.ToInt16(MainMenuHelper.DefaultTitle)
            lst.Add(csprm)
            ' Only the first returned row is read, filling the four single-slot fields. The reader
            ' is closed only when rows came back.
            dr = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), CallerVerifier.GetString2(-1144336274), lst)
            If dr.HasRows Then
                dr.Read()
                _amount1 = dr(CallerVerifier.GetString2(-1144336267))
                _alternateRate1 = dr(CallerVerifier.GetString2(-1144336316))
                _primaryLabel10 = dr(CallerVerifier.GetString2(-1144336338))
                _alternateLabel10 = dr(CallerVerifier.GetString2(-1144336333))
                dr.Close()
                dr = Nothing
            End If

            ' A new parameter and list are built instead of reusing csprm, because ADO.NET allows
            ' a SqlParameter to be in only one parameter collection at a time.
            Dim lstka As New List(Of SqlParameter)
            csprmm = New SqlParameter
            csprmm.ParameterName = CallerVerifier.GetString2(-1144166153)
            csprmm.DbType = DbType.String
            csprmm.Value = Convert.ToInt16(MainMenuHelper.DefaultTitle)
            lstka.Add(csprmm)
            dr = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), CallerVerifier.GetString2(-1144336357), lstka)
            If dr.HasRows Then
                ' Each row's code column picks the set of fields it fills. For example, a row with
                ' code 8 fills _amount5, _alternateRate5, _flag8Key and _alternateLabel4. Codes
                ' other than 1, 2, 4 and so on up to 256 are ignored, and a later row with the
                ' same code overwrites an earlier one.
                While dr.Read
                    If dr(CallerVerifier.GetString2(-1144335877)) = 1 Then
                        _amount2 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate2 = dr(CallerVerifier.GetString2(-1144335912))
                        ' The key and label come from the same two columns the single-row read
                        ' above used for _primaryLabel10 and _alternateLabel10, while the amount
                        ' and rate come from other columns.
                        _flag1Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel1 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 2 Then
                        _amount3 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate3 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag2Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel2 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 4 Then
                        _amount4 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate4 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag4Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel3 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 8 Then
                        _amount5 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate5 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag8Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel4 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 16 Then
                        _amount6 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate6 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag16Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel5 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 32 Then
                        _amount7 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate7 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag32Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel6 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 64 Then
                        _amount8 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate8 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag64Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel7 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 128 Then
                        _amount9 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate9 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag128Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel8 = dr(CallerVerifier.GetString2(-1144336333))
                    ElseIf dr(CallerVerifier.GetString2(-1144335877)) = 256 Then
                        _amount10 = dr(CallerVerifier.GetString2(-1144335926))
                        _alternateRate10 = dr(CallerVerifier.GetString2(-1144335912))
                        _flag256Key = dr(CallerVerifier.GetString2(-1144336338))
                        _alternateLabel9 = dr(CallerVerifier.GetString2(-1144336333))
                    End If
                End While
                dr.Close()
            End If

            ' Resets the radio group to a Byte zero and fills MemoEdit1 with translated text, once
            ' all the fields above have been assigned.
            Me.RadioGroup1.EditValue = System.Convert.ToByte(0)
            Me.MemoEdit1.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144335967))
        Catch ex As Exception
        Finally
            ' Any error in the outer block is caught silently, and these two calls still run in
            ' Finally, so the grid and totals are worked out from whatever fields were assigned
            ' before the failure.
            LoadGridData()
            RecalculateTotals()
        End Try
    End Sub
End Class
