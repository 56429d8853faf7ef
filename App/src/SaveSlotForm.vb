' Lists saved company or database configurations in a read-only grid and lets the user make one
' active or delete one. The mode comes from DataAccess.IsDirty. When it is true, rows are
' identified by the "Servidor" column: selecting one tests a connection before saving it to the
' "_CompaniaDB_" registry value, and deleting one runs a SQL delete in a transaction. When it is
' false, rows map to Config_<Codif>.Ini files in the folder of DataAccess2.ExtraConnectionString:
' selecting switches to that file, and deleting sends it to the recycle bin. Load has to bind the
' grid first, because every other handler reads the focused row by column name.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Public NotInheritable Class SaveSlotForm
    Inherits XtraForm
    ''' <summary>
    ''' Result of UpdateManager.BuildVersionSummary(False), taken at load and handed to
    ''' BindGridFromCode to decide what the grid shows.
    ''' </summary>
    Private CodigoPermisos As String
    ''' <summary>
    ''' Set only by the constructor; it is the single switch that enables both delete entry points.
    ''' </summary>
    Private varPermisoFoco As Boolean
    ''' <summary>
    ''' The default of False leaves deletion disabled unless the caller passes True.
    ''' </summary>
    Public Sub New(Optional permisoFoco As Boolean = False)
        Me.InitializeComponent()
        varPermisoFoco = permisoFoco
    End Sub
    ''' <summary>
    ''' Besides the Load event, this handler is called directly with Nothing arguments after a file
    ''' is deleted, which re-runs the checks and rebinds the grid.
    ''' </summary>
    Private Sub SaveSlotForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 192 needs the "Show" permission.
            If Not MainMenuHelper.IsFeatureAllowed(192, "Show") Then
                XtraMessageBox.Show(TranslationModule.Translate("No tiene permisos para acceder ") & 192 & " error " & AppHelper.AppInfo, TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "M-Usuario" Then
                XtraMessageBox.Show(TranslationModule.Translate("El Permso es Bloqueo y solo puede acceder el Administrador, avice a Gerencia "), TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Each mode has its own rule for the "M-UrlACP" setting. In IsDirty mode it must be
            ' set. Otherwise, a value that is present is reported and the form closes.
            If DataAccess.IsDirty Then
                If DataAccess.SettingsKey.GetValue("M-UrlACP", String.Empty) = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate("No esta Configura la ruta de acceso al archivo"), TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Leaves before any data is bound, but the Finally block still runs, so the
                    ' form is translated and the grid focused.
                    Return
                End If
            Else
                If DataAccess.SettingsKey.GetValue("M-UrlACP", String.Empty) <> String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate("El archivo de Configuracion esta en la Ruta: ") & DataAccess.SettingsKey.GetValue("M-UrlACP", String.Empty) & " error " & TranslationModule.Translate(" verificar la configuración"), TranslationModule.Translate("Error de acceso"))
                    Me.Close()
                End If
            End If
            ' The wait form is shown only after the checks and is closed in Finally whether
            ' binding succeeds or throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            CodigoPermisos = UpdateManager.BuildVersionSummary(False)


            ' The caption and width settings below look up columns by name, so the bound data must
            ' provide Codif, Nombre, RutaBol, Servidor, NomUserCR and Filtros.
            DataAccess2.BindGridFromCode(Grid, CodigoPermisos)

            ' The grid is read-only, so Enter and double-click act as row selection instead of
            ' starting an edit.
            With MainView.OptionsBehavior
                .Editable = False
            End With



            GridHelper.HideGridColumn(MainView, "Filtros")
            With MainView
                .Columns("Codif").Caption = "Codigo"
                .Columns("Nombre").Caption = "Nombre DB"
                .Columns("RutaBol").Caption = "Ruta Unica del Archivo de Datos"
            End With
            With MainView
                .Columns("Codif").Width = 80
                .Columns("Nombre").Width = 80
                .Columns("RutaBol").Width = 280
                .Columns("Servidor").Width = 150
                .Columns("NomUserCR").Width = 55
            End With

            ' ID_Control is sized only in IsDirty mode.
            If DataAccess.IsDirty Then

                MainView.Columns("ID_Control").Width = 80


            End If
            DeleteMenuItem.Enabled = varPermisoFoco
            DeleteButton.Enabled = varPermisoFoco
        Catch ex As Exception
            ' Any failure during load appears as an alert for 10000 ms, which is 10 seconds.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Focusing the grid here lets Enter pick a row at once.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            Grid.Select()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are swallowed here; Seleccionar handles its own errors.
    ''' </summary>
    Private Sub MainView_KeyDown(sender As Object, e As KeyEventArgs) Handles MainView.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Seleccionar()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused row as the active configuration. The Finally block closes the form on
    ''' every outcome, whether success, refusal or exception.
    ''' </summary>
    Private Sub Seleccionar()
        Try
            If DataAccess.IsDirty Then
                ' The "Servidor" value is saved to the registry and the ribbon refreshed only when
                ' TryOpenConnection reports success.
                Dim al = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Servidor")))
                Dim val1 = DataAccess.TryOpenConnection(al, False)
                If val1 Then
                    DataAccess.SettingsKey.SetValue("_CompaniaDB_", al, RegistryValueKind.String)
                    UpdateManager.RefreshRibbonStatus(True, True)
                Else
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("La Empresa [{0}] no Coincide con las registradas en la Configuracion, Verificar la configuracion general o comuniquese con su Administrador"), al), TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else

                ' The file name is built from the trimmed code, so a Codif of " 02 " gives
                ' "Config_02.Ini", placed in the same directory as the current
                ' ExtraConnectionString.
                Dim codigo As String = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Codif")))
                Dim archivo = "Config_" + codigo.ToString().Trim + ".Ini"
                Dim di = New DirectoryInfo(Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
                DataAccess2.ExtraConnectionString = AppHelper.CombinePathSegments(di.FullName, archivo)
                If File.Exists(DataAccess2.ExtraConnectionString) Then
                    DataAccess.SettingsKey.SetValue("_CompaniaDB_", DataAccess2.ExtraConnectionString, RegistryValueKind.String)
                    UpdateManager.RefreshRibbonStatus(True, True)
                    ' Reads "JAM-VersionBD" through the newly selected configuration and shows it
                    ' in the ribbon caption after the application version and " (".
                    MainMenuHelper.LastMessage = DataAccess2.GetStringByLookup("JAM-VersionBD")
                    My.Forms.AppHost.rbbBtnVersionBD.Caption = My.Application.Info.Version.ToString() + " (" + MainMenuHelper.LastMessage
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Archivo de configuracion no existe ") + DataAccess2.ExtraConnectionString, TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    DataAccess2.ExtraConnectionString = CStr(DataAccess.SettingsKey.GetValue("_CompaniaDB_", String.Empty))
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The menu item, double-click, Enter key and bar button all route to Seleccionar.
    ''' </summary>
    Private Sub SelectMenuItem_Click(sender As Object, e As EventArgs) Handles SelectMenuItem.Click
        Seleccionar()
    End Sub
    Private Sub MainView_DoubleClick(sender As Object, e As EventArgs) Handles MainView.DoubleClick
        Seleccionar()
    End Sub

    ''' <summary>
    ''' Deletes the focused row's data or configuration file, using the same two modes as
    ''' Seleccionar.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click

        Try

            If DataAccess.IsDirty Then
                ' In IsDirty mode the "Servidor" value is used as the company RUC in the SQL.
                ' Nombre is passed to Format, but the message template shows only {0}.
                Dim Codigo As String = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Servidor")))
                Dim Nombre As String = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Nombre")))
                ' Button2 makes No the default, so pressing Enter does not confirm. Only Yes
                ' proceeds; No and Cancel do nothing.
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Va a eliminar todo el contendio de la empresa [{0}] " & vbNewLine & vbNewLine & "Desea Continuar "), Codigo, Nombre), TranslationModule.Translate("Confirmación"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' Single quotes are doubled before the code is placed inside the SQL literal,
                    ' so O'Neil becomes O''Neil.
                    Dim sql1 = New List(Of String) From {"DELETE BD_FACTURACION..FACT_DET_FACTURAS FROM BD_FACTURACION..FACT_DET_FACTURAS F INNER JOIN BD_FACTURACION..FACT_COMPROBANTES C ON(C.EmpresaRuc = F.EmpresaRuc AND C.IdEmpresa = F.IdEmpresa AND F.IdComprobante = F.IdComprobante)" & vbNewLine & "INNER JOIN BD_FACTURACION..TB_EMPRESA E ON E.RUC_EMPRESA = C.EmpresaRuc AND E.IdEmpresa = C.IdEmpresa" & vbNewLine & "WHERE e.RUC_EMPRESA='" & Codigo.Replace("'", "''") & "'" & vbNewLine & "AND C.EmpresaRuc='" & Codigo.Replace("'", "''") & "'" & vbNewLine}
                    ' The statement list runs in one transaction on the connection from
                    ' ReadRegistryConnection(True, ...). The returned flag decides which alert is
                    ' shown.
                    If DataAccess.ExecuteBatchInTransaction(Me, sql1, 40, DataAccess.ReadRegistryConnection(True, String.Empty), Nothing, IsolationLevel.Unspecified) Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Proceso completado Correctamente"), 5000)
                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(""), 10000)
                    End If
                End If
            Else
                ' Builds the same Config_<Codif>.Ini path that Seleccionar uses.
                Dim basedeDatoSeleccionada As String = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Nombre")))
                Dim Codigo As String = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Codif")))
                Dim file = "Config_" + Codigo.ToString().Trim + ".Ini"

                Dim dii = New DirectoryInfo(Path.GetDirectoryName(DataAccess2.ExtraConnectionString))
                file = AppHelper.CombinePathSegments(dii.FullName, file)

                ' The active file cannot be deleted. The check is a plain string comparison of the
                ' built path against ExtraConnectionString.
                If file = DataAccess2.ExtraConnectionString Then
                    XtraMessageBox.Show(TranslationModule.Translate("Este Archivo ( ") + DataAccess2.ExtraConnectionString + Environment.NewLine + TranslationModule.Translate("No puede eliminarse, es la ruta activa"), TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                ' This notice always appears before the confirmation. Only the .Ini file is
                ' removed, never the database.
                XtraMessageBox.Show(TranslationModule.Translate("Esta opciòn eliminara la conexiòn, NO la Base de datos." & vbNewLine & "La Base de datos debe ser eliminada por el Administrador del Sitio."), TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Va a Limpiar el proceso del punto de venta y eliminar los Datos de Configuracion del archivo [{0}] " & vbNewLine & vbNewLine & "Desea Continuar "), file, basedeDatoSeleccionada), TranslationModule.Translate("Confirmación"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    If My.Computer.FileSystem.FileExists(file) Then
                        ' When LicenseManager reports the file as the current product,
                        ' SendActivationRequest must succeed first; otherwise the deletion is
                        ' abandoned.
                        If CBool(LicenseManager.IsCurrentProduct(file)) Then
                            If Not LicenseManager.SendActivationRequest() Then
                                XtraMessageBox.Show(TranslationModule.Translate("Archivo esta siendo usado por otro proceso, CJV"), TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return
                            End If
                        End If
                        ' The file goes to the recycle bin, so it can be recovered. Only error
                        ' dialogs are shown.
                        My.Computer.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        GridHelper.ShowErrorAlert("Hemos Eliminado el archivo seleccionado ", 5000)
                        ' Reloads the grid by re-running the Load handler, which repeats the
                        ' permission checks.
                        SaveSlotForm_Load(Nothing, Nothing)
                    Else
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("El archivo ( {0} ) no lo encuentro, comunicarse con el Administrador del Sistema"), file), TranslationModule.Translate("Error de acceso"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If


            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form without applying a selection.
    ''' </summary>
    Private Sub SaveSlotForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch
        End Try
    End Sub


    Private Sub SelectButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectButton.ItemClick

        Seleccionar()

    End Sub

    ''' <summary>
    ''' The bar button delegates to the menu handler, which ignores its sender and event arguments.
    ''' </summary>
    Private Sub DeleteButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteButton.ItemClick
        DeleteMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
