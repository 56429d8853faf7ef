' Fills five editors from license-count requests when the form loads, and lets the user save
' per-client layout settings to the database through six button handlers. Every handler first
' requires an active connection and a nonzero permission flag. It then reads a machine key and a
' user key, fetches and decrypts a stored client key, and stops with a message if any of these
' steps yields nothing. Five handlers read one FwClients column for that key, encrypt the key
' joined with the column value, and pass the result through the shared DataAccess.ControlTypeName
' property to ExecuteNonQueryInTransaction. The sixth handler gets four values from a stored
' procedure instead. In the five single-column handlers, a positive result count writes the plain
' value back into that handler's editor.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

''' <summary>
''' Declares no fields of its own; values pass between steps through the editors, local variables
''' and the shared DataAccess.ControlTypeName property, which each save handler overwrites just
''' before it is used.
''' </summary>
Public NotInheritable Class RegistrationForm2

    ''' <summary>
    ''' Each editor is filled by a separate LicenseManager request, and the three requests that take
    ''' an argument all receive True.
    ''' </summary>
    Private Sub RegistrationForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The requests run in order, so if one throws, the editors after it keep their
            ' designer values and the remaining requests are skipped.
            KeyEdit.EditValue = LicenseManager.RequestSeatCount()
            ProductEdit.EditValue = LicenseManager.RequestUsageCount()
            VersionEdit.EditValue = LicenseManager.RequestPrimaryCount(True)
            txtP1PosViewName.EditValue = LicenseManager.RequestSecondaryCount(True)
            StatusEdit.EditValue = LicenseManager.RequestTertiaryCount(True)
        Catch ex As Exception
            ' A failure during loading is shown as a timed alert with the argument 10000 instead
            ' of a modal box, so the form still opens.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Sits in Finally so the form's captions are translated whether or not the license
            ' requests succeeded.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on RequestButton clicks and saves the FirstLayerLayout value for the current client;
    ''' the other four single-column handlers follow the same steps with a different column and
    ''' editor.
    ''' </summary>
    Private Sub btnShowP1Pos_Click(sender As Object, e As EventArgs) Handles RequestButton.Click
        Dim xServer As String, xDatabase As String
        Dim xFirst_Layer_Layout As String, xNewKey As String
        Dim xNewgPoint As String, xNewgFindStr As String
        Dim xResults As Integer

        Try
            ' Two gates are checked in order: without an active connection the user is told they
            ' are not logged in, and with one, a zero from ExecuteScalarFlag means no rights and
            ' the handler stops.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunteti logat in Sistem"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The machine key and user key are passed as the second and third arguments of every
            ' Decrypt and Encrypt call here, so the stored key is decrypted and the new value
            ' encrypted with the same pair.
            xServer = LicenseManager.ReadMachineKey()
            xDatabase = LicenseManager.ReadUserKey()

            ' The query result arrives encrypted; only a non-empty result is passed to Decrypt.
            xNewKey = DataAccess2.ExecuteStringQuery("", MainMenuHelper.DatabaseName, "", True)
            If xNewKey.Length > 0 Then
                xNewKey = AesCrypto.Decrypt(xNewKey, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                ' On an empty query result the user sees this warning and then, because xNewKey is
                ' set to empty, the error below as well, so two boxes appear before the exit.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                xNewKey = String.Empty
            End If
            ' Also covers Decrypt returning an empty string, so every path past this check has a
            ' non-empty client key.
            If xNewKey.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' EditValue.ToString throws if the editor holds Nothing; that exception reaches the
            ' Catch below, which shows its message instead of this one.
            If KeyEdit.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Completati Id punct de lucru"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The decrypted key is appended directly after the id comparison with its single
            ' quotes doubled, so a row is found only when the key reads as a value of the id
            ' column; an empty result stops the handler.
            xFirst_Layer_Layout = DataAccess.ExecuteScalarString("select FirstLayerLayout from FwClients where id= " & xNewKey.Replace("'", "''") & "")
            If xFirst_Layer_Layout.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu exista setari pentru primul layer"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' The key is placed in front of the layout value before encryption, for example key 7
            ' and layout 12 give the plain text 712, so the ciphertext carries both.
            xNewgFindStr = xNewKey & xFirst_Layer_Layout
            xNewgPoint = AesCrypto.Encrypt(xNewgFindStr, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            ' Single quotes in the ciphertext are doubled before it is stored in the shared
            ' ControlTypeName property. That property is then handed to
            ' ExecuteNonQueryInTransaction as its first argument, together with the database name
            ' and the value 30.
            DataAccess.ControlTypeName = "" & xNewgPoint.Replace("'", "''") & ""
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, xResults, 30, "")
            ' xResults starts at 0 and is read only after the call, so a positive value has to
            ' come from ExecuteNonQueryInTransaction; any other value leaves the editor unchanged
            ' and shows an information message.
            If xResults > 0 Then
                ' The editor receives the plain column value rather than the ciphertext, so the
                ' form shows the setting that was just saved.
                KeyEdit.EditValue = xFirst_Layer_Layout
                GridHelper.ShowWarningNotice(TranslationModule.Translate("Setare Ordine 1 Puncte Lucru adaugata cu succes"))
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Setare Ordine 1 Puncte Lucru nemodificata"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception, whether from the database, decryption or the editor checks, ends the
            ' handler with its message; steps that already ran, such as the write, are not undone
            ' here.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on ActivateButton clicks. Instead of reading one FwClients column, it asks the
    ''' wCalculatePosFeature stored procedure for four values and saves all four, each encrypted, in
    ''' a single call.
    ''' </summary>
    Private Sub btnListP1Export_Click(sender As Object, e As EventArgs) Handles ActivateButton.Click
        Dim xServer As String, xDatabase As String
        Dim xNewKey As String
        Dim xf As System.Data.SqlClient.SqlCommand
        Dim xResults As Integer

        Try
            ' Same connection and permission gates, with the same messages, as the other five
            ' handlers.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunteti logat in Sistem"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            xServer = LicenseManager.ReadMachineKey()
            xDatabase = LicenseManager.ReadUserKey()

            ' Same fetch-and-decrypt of the client key as elsewhere; an empty key ends the handler
            ' after the messages below.
            xNewKey = DataAccess2.ExecuteStringQuery("", MainMenuHelper.DatabaseName, "", True)
            If xNewKey.Length > 0 Then
                xNewKey = AesCrypto.Decrypt(xNewKey, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                xNewKey = String.Empty
            End If
            If xNewKey.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Reopens the shared command connection before the command is built on it, so the
            ' stored procedure runs on an open connection.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            xf = New System.Data.SqlClient.SqlCommand("wCalculatePosFeature", DataAccess.CommandConnection)
            xf.CommandType = System.Data.CommandType.StoredProcedure

            ' The key goes in as a varchar parameter of size 7, and SqlClient transmits at most
            ' that many characters for it.
            xf.Parameters.Add("@pKey", SqlDbType.VarChar, 7)
            xf.Parameters("@pKey").Value = xNewKey
            ' The four outputs are declared with sizes 50, 25, 25 and 25; the procedure's values
            ' come back limited to those lengths.
            xf.Parameters.Add("@pFirstListLayer1", SqlDbType.VarChar, 50)
            xf.Parameters("@pFirstListLayer1").Direction = ParameterDirection.Output

            xf.Parameters.Add("@pSecondListLayer1", SqlDbType.VarChar, 25)
            xf.Parameters("@pSecondListLayer1").Direction = ParameterDirection.Output

            xf.Parameters.Add("@pListGridLayer1", SqlDbType.VarChar, 25)
            xf.Parameters("@pListGridLayer1").Direction = ParameterDirection.Output

            xf.Parameters.Add("@pPosGridLayer1", SqlDbType.VarChar, 25)
            xf.Parameters("@pPosGridLayer1").Direction = ParameterDirection.Output

            ' Size -1 declares the error output as varchar(max), so a message of any length can
            ' come back.
            xf.Parameters.Add("@ErrMessage", SqlDbType.VarChar, -1)
            xf.Parameters("@ErrMessage").Direction = ParameterDirection.Output


            ' Each output starts as an empty string, so a DBNull result below leaves it empty
            ' instead of failing the String assignment.
            Dim yFirstListLayer1 As String = String.Empty, ySecondListLayer1 As String = String.Empty, yListGridLayer1 As String = String.Empty
            Dim yPosGridLayer1 As String = String.Empty, yErrMessage As String = String.Empty

            ' Output parameter values are filled only once ExecuteNonQuery returns, which is why
            ' they are read after this line.
            xf.ExecuteNonQuery()

            ' Each output is copied only when it is not DBNull; otherwise the empty default from
            ' above stays.
            If Not xf.Parameters("@pFirstListLayer1").Value Is System.DBNull.Value Then yFirstListLayer1 = xf.Parameters("@pFirstListLayer1").Value
            If Not xf.Parameters("@pSecondListLayer1").Value Is System.DBNull.Value Then ySecondListLayer1 = xf.Parameters("@pSecondListLayer1").Value
            If Not xf.Parameters("@pListGridLayer1").Value Is System.DBNull.Value Then yListGridLayer1 = xf.Parameters("@pListGridLayer1").Value
            If Not xf.Parameters("@pPosGridLayer1").Value Is System.DBNull.Value Then yPosGridLayer1 = xf.Parameters("@pPosGridLayer1").Value
            If Not xf.Parameters("@ErrMessage").Value Is System.DBNull.Value Then yErrMessage = xf.Parameters("@ErrMessage").Value

            ' A non-empty error message from the procedure stops the handler before anything is
            ' encrypted or written.
            If yErrMessage.Length > 0 Then DevExpress.XtraEditors.XtraMessageBox.Show(yErrMessage, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

            ' Only the first output is required. The other three may be empty and are still
            ' encrypted below, each then carrying only the key.
            If yFirstListLayer1.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu exista setari pentru Export"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Each value is prefixed with the client key and encrypted separately with the same
            ' key pair used for decryption; for example, key 7 and a first value of 12 encrypt the
            ' text 712.
            yFirstListLayer1 = AesCrypto.Encrypt(xNewKey & yFirstListLayer1, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            ySecondListLayer1 = AesCrypto.Encrypt(xNewKey & ySecondListLayer1, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            yListGridLayer1 = AesCrypto.Encrypt(xNewKey & yListGridLayer1, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            yPosGridLayer1 = AesCrypto.Encrypt(xNewKey & yPosGridLayer1, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            ' The four ciphertexts, each with single quotes doubled, are joined into
            ' ControlTypeName in a fixed order (first list, second list, list grid, pos grid), so
            ' one transactional call writes all four.
            DataAccess.ControlTypeName = "" & yFirstListLayer1.Replace("'", "''") & "" & ySecondListLayer1.Replace("'", "''") & "" & yListGridLayer1.Replace("'", "''") & "" & yPosGridLayer1.Replace("'", "''") & ""
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, xResults, 30, "")
            ' No editor is updated here on success; only the notice is shown.
            If xResults > 0 Then
                GridHelper.ShowWarningNotice(TranslationModule.Translate("Setare Ordine 1 Export R1 Puncte Lucru adaugata cu succes"))
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Setare Ordine 1 Export R1 Puncte Lucru nemodificata"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on CheckButton clicks and saves the ListP1ExportLayout value for the client, following
    ''' the RequestButton steps with ProductEdit as the editor that must be filled and that receives
    ''' the value.
    ''' </summary>
    Private Sub btnShowListP1Export_Click(sender As Object, e As EventArgs) Handles CheckButton.Click
        Dim xServer As String, xDatabase As String
        Dim xFirst_Layer_Layout As String, xNewKey As String
        Dim xNewgPoint As String, xNewgFindStr As String
        Dim xResults As Integer

        Try
            If DataAccess.TestActiveConnection(False) = True Then
                ' A zero permission flag stops the handler before any key is read.
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunteti logat in Sistem"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            xServer = LicenseManager.ReadMachineKey()
            xDatabase = LicenseManager.ReadUserKey()

            ' The client key is fetched and decrypted exactly as in the other handlers, so all six
            ' depend on the same stored value.
            xNewKey = DataAccess2.ExecuteStringQuery("", MainMenuHelper.DatabaseName, "", True)
            If xNewKey.Length > 0 Then
                xNewKey = AesCrypto.Decrypt(xNewKey, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                xNewKey = String.Empty
            End If
            If xNewKey.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' An empty ProductEdit stops the handler before the column is queried or anything is
            ' written.
            If ProductEdit.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Completati Id Angajat"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Reopens the shared command connection before the scalar query; the RequestButton
            ' handler skips this step.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            xFirst_Layer_Layout = DataAccess.ExecuteScalarString("select ListP1ExportLayout from FwClients where id= " & xNewKey.Replace("'", "''") & "")
            If xFirst_Layer_Layout.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu exista setari pentru E R1"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The client key is joined in front of the ListP1ExportLayout value, so the encrypted
            ' text depends on both.
            xNewgFindStr = xNewKey & xFirst_Layer_Layout
            xNewgPoint = AesCrypto.Encrypt(xNewgFindStr, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            DataAccess.ControlTypeName = "" & xNewgPoint.Replace("'", "''") & ""
            ' The write goes through ControlTypeName, which any earlier handler may have set; it
            ' is overwritten on the line above, so no previous value is reused.
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, xResults, 30, "")
            If xResults > 0 Then
                ' After a positive count the plain column value goes into ProductEdit first and is
                ' then read back from it for PaymentGateway2.ProductId.
                ProductEdit.EditValue = xFirst_Layer_Layout
                ' CInt throws if the value is not numeric. Because the write and the editor update
                ' have already happened, the Catch then shows the message while the saved setting
                ' stays.
                PaymentGateway2.ProductId = CInt(ProductEdit.EditValue)
                GridHelper.ShowWarningNotice(TranslationModule.Translate("Setare Ordine 1 Export R1 adaugata cu succes"))
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Setare Ordine 1 Export R1 nemodificata"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on btnP1SalePointDetail clicks and saves the P1SalePointDetail column value, with
    ''' VersionEdit as the editor that must be filled and that receives the value.
    ''' </summary>
    Private Sub btnP1SalePointDetail_Click(sender As Object, e As EventArgs) Handles btnP1SalePointDetail.Click
        Dim xServer As String, xDatabase As String
        Dim xFirst_Layer_Layout As String, xNewKey As String
        Dim xNewgPoint As String, xNewgFindStr As String
        Dim xResults As Integer

        Try
            ' Same gates as the other handlers: both an active connection and a nonzero permission
            ' flag are needed.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunteti logat in Sistem"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            xServer = LicenseManager.ReadMachineKey()
            xDatabase = LicenseManager.ReadUserKey()

            ' The encrypted client key is fetched again on every click rather than kept between
            ' clicks, so each handler reads the current stored key.
            xNewKey = DataAccess2.ExecuteStringQuery("", MainMenuHelper.DatabaseName, "", True)
            If xNewKey.Length > 0 Then
                xNewKey = AesCrypto.Decrypt(xNewKey, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                xNewKey = String.Empty
            End If
            If xNewKey.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' An empty VersionEdit stops the handler before the column is queried.
            If VersionEdit.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Reopens the shared command connection before the scalar query, as the other later
            ' handlers do.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            ' Reads the P1SalePointDetail column for the client; an empty value stops the handler
            ' before anything is encrypted.
            xFirst_Layer_Layout = DataAccess.ExecuteScalarString("select P1SalePointDetail from FwClients where id= " & xNewKey.Replace("'", "''") & "")
            If xFirst_Layer_Layout.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu exista setari pentru Puncte Lucru Detaliu"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' The key comes first in the text to encrypt, followed by the P1SalePointDetail value.
            xNewgFindStr = xNewKey & xFirst_Layer_Layout
            xNewgPoint = AesCrypto.Encrypt(xNewgFindStr, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            DataAccess.ControlTypeName = "" & xNewgPoint.Replace("'", "''") & ""
            ' The row count returned through xResults decides whether VersionEdit is updated or an
            ' information message is shown.
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, xResults, 30, "")
            If xResults > 0 Then
                ' VersionEdit is overwritten only after a positive count, so a failed or empty
                ' write keeps the value the user entered.
                VersionEdit.EditValue = xFirst_Layer_Layout
                GridHelper.ShowWarningNotice(TranslationModule.Translate("Setare Ordine 1 Punct Lucru Detaliu adaugata cu succes"))
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Setare Ordine 1 Punct Lucru Detaliu nemodificata"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            ' Errors from any step, including a Nothing in VersionEdit, are shown here and end the
            ' handler.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on ExtendButton clicks and saves the P1PosViewLayout column value, with
    ''' txtP1PosViewName as the editor that must be filled and that receives the value.
    ''' </summary>
    Private Sub btnShowP1PosView_Click(sender As Object, e As EventArgs) Handles ExtendButton.Click
        Dim xServer As String, xDatabase As String
        Dim xFirst_Layer_Layout As String, xNewKey As String
        Dim xNewgPoint As String, xNewgFindStr As String
        Dim xResults As Integer

        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunteti logat in Sistem"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The machine and user keys read here are reused for both decrypting the client key
            ' and encrypting the new value.
            xServer = LicenseManager.ReadMachineKey()
            xDatabase = LicenseManager.ReadUserKey()

            xNewKey = DataAccess2.ExecuteStringQuery("", MainMenuHelper.DatabaseName, "", True)
            If xNewKey.Length > 0 Then
                xNewKey = AesCrypto.Decrypt(xNewKey, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                xNewKey = String.Empty
            End If
            If xNewKey.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' An empty txtP1PosViewName stops the handler before the column is queried.
            If txtP1PosViewName.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lipsa Nume Vedere"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            ' Reads the P1PosViewLayout column for the client; an empty value stops the handler.
            xFirst_Layer_Layout = DataAccess.ExecuteScalarString("select P1PosViewLayout from FwClients where id= " & xNewKey.Replace("'", "''") & "")
            If xFirst_Layer_Layout.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu exista setari pentru Puncte Lucru Detaliu"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' The client key is joined in front of the P1PosViewLayout value before encryption.
            xNewgFindStr = xNewKey & xFirst_Layer_Layout
            xNewgPoint = AesCrypto.Encrypt(xNewgFindStr, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            ' The escaped ciphertext replaces whatever an earlier handler left in ControlTypeName.
            DataAccess.ControlTypeName = "" & xNewgPoint.Replace("'", "''") & ""
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, xResults, 30, "")
            If xResults > 0 Then
                ' The editor shows the column value read from FwClients, replacing the text the
                ' user entered.
                txtP1PosViewName.EditValue = xFirst_Layer_Layout
                GridHelper.ShowWarningNotice(TranslationModule.Translate("Setare Ordine 1 Pozitionare Punct Lucru adaugata cu succes"))
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Setare Ordine 1 Pozitionare Punct Lucru nemodificata"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception ends the handler with its message; a write that already ran is not
            ' rolled back here.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on SimpleButton1 clicks and saves the P1PosListLayout column value, with StatusEdit as
    ''' the editor that must be filled and that receives the value.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim xServer As String, xDatabase As String
        Dim xFirst_Layer_Layout As String, xNewKey As String
        Dim xNewgPoint As String, xNewgFindStr As String
        Dim xResults As Integer

        Try
            ' The connection test runs first, so the permission flag is queried only on an active
            ' connection.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunteti logat in Sistem"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            xServer = LicenseManager.ReadMachineKey()
            xDatabase = LicenseManager.ReadUserKey()

            ' An empty or undecryptable client key ends the handler below before StatusEdit is
            ' checked.
            xNewKey = DataAccess2.ExecuteStringQuery("", MainMenuHelper.DatabaseName, "", True)
            If xNewKey.Length > 0 Then
                xNewKey = AesCrypto.Decrypt(xNewKey, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                xNewKey = String.Empty
            End If
            If xNewKey.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu aveti drepturi de acces pentru aceasta activitate"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' An empty StatusEdit stops the handler before the column is queried.
            If StatusEdit.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lipsa nume lista pozitionare"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            ' Reads the P1PosListLayout column for the client; an empty value stops the handler.
            xFirst_Layer_Layout = DataAccess.ExecuteScalarString("select P1PosListLayout from FwClients where id= " & xNewKey.Replace("'", "''") & "")
            If xFirst_Layer_Layout.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu exista setari pentru Puncte Lucru Detaliu"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' The text to encrypt is the client key followed by the P1PosListLayout value, for
            ' example 7 and 12 give 712.
            xNewgFindStr = xNewKey & xFirst_Layer_Layout
            xNewgPoint = AesCrypto.Encrypt(xNewgFindStr, xServer, xDatabase, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

            DataAccess.ControlTypeName = "" & xNewgPoint.Replace("'", "''") & ""
            ' The call receives the database name and the value 30 along with the escaped
            ' ciphertext, the same as in the other save handlers.
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, xResults, 30, "")
            If xResults > 0 Then
                ' StatusEdit is updated only after a positive count, with the plain column value.
                StatusEdit.EditValue = xFirst_Layer_Layout
                GridHelper.ShowWarningNotice(TranslationModule.Translate("Setare Ordine 1 Continut Pozitionare Punct Lucru adaugata cu succes"))
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Setare Ordine 1 Continut Pozitionare Punct Lucru nemodificata"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception ends the handler with its message instead of the success or
            ' information box.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
