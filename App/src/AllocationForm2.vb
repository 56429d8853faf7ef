' Lets the user pick one commission concept and writes the resulting amount into the focused row
' of a caller's grid. On load it sums a grid column as the base amount, reads percentage and
' display settings from an XML file, and fills ButtonFlow with one check button per row returned
' by the query text passed in. Checking a button stores its percentage and a type code, and
' PercentEdit shows that percentage of the base. Saving adds a row through one of two forms from
' ServiceRegistry, writes the amount (negated for type codes 1 and 5) into acPor or acDin, and
' asks the owning form to recalculate.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class AllocationForm2
    ''' <summary>
    ''' Read from the XML settings file; each keeps its default (0, Nothing or False) when its
    ''' element is missing or does not parse.
    ''' </summary>
    Dim PorcComisionNotaEnDinero As Integer
    Dim porcStockNotaEnDinero As Integer
    Dim porcPrecioNotaEnDinero As Integer
    Dim disparadorNotaEnDinero As Integer
    Dim ConceptoNotaEnDinero As Integer

    Dim TituloNotaEnDinero As String
    Dim PreTextoNotaEnDinero As String
    Dim TextoPrecios As String

    Dim mostrarNotaEnDinero As Boolean
    Dim vinculacionComision As Boolean

    ''' <summary>
    ''' Query text that CargarListaDeConceptos runs as given to read the concepts; the constructor
    ''' default is an empty string.
    ''' </summary>
    Dim controlSesion As String
    ' The column names the concepts query returns and the two parts of the concept type lookup:
    ' their module is not in the source, each holds its own name.
    Const f_precio As String = "f_precio", f_precio1 As String = "f_precio1", emp2 As String = "emp2", f_art As String = "f_art"
    Const f_nombre As String = "f_nombre", f_nombre_completo As String = "f_nombre_completo", f_porc As String = "f_porc", c_p As String = "c_p"

    ''' <summary>
    ''' 1 sends new rows to GetMainForm2 and any other value to GetRecordEditForm5; only 1 and 2
    ''' make BtnCancel_Click save at all.
    ''' </summary>
    Dim cronvinculociones As Integer
    ''' <summary>
    ''' Separator between the name, price and stock parts of each button text; the settings file
    ''' sets it to "*" or empty before any button is built.
    ''' </summary>
    Public CurrencySymbol As String = "*"
    Dim gridcontrolSesion As DevExpress.XtraGrid.GridControl
    Dim gridVista As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Passed with the Precio column name to every grid sum in this form.
    ''' </summary>
    Dim validaciones As New List(Of String)
    Sub New(tabla As GridView, validaciones As List(Of String), Optional ByVal controlSesion As String = "", Optional ByVal gridcronvinculo As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Me.controlSesion = controlSesion
        Me.cronvinculociones = gridcronvinculo
        Me.validaciones = validaciones
        Me.gridVista = tabla
        Me.gridcontrolSesion = Me.gridVista.GridControl
    End Sub
    Private Sub ModeSwitch_EditValueChanged(sender As Object, e As EventArgs) Handles ModeSwitch.EditValueChanged
        Try

            ' Off sums the percentage column acPor and on sums the money column acDin; the same
            ' test picks the column written on save.
            If ModeSwitch.EditValue = False Then
                AmountEdit.EditValue = GridHelper.SumGridColumnWhereInList(Me.gridVista, "acPor", "Precio", Me.validaciones)
            Else
                AmountEdit.EditValue = GridHelper.SumGridColumnWhereInList(Me.gridVista, "acDin", "Precio", Me.validaciones)
            End If
            ' Recomputes PercentEdit from the new base; with no concept checked yet porcCom is 0,
            ' so the result is 0.
            ObtenerTotalProductoConceptos()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub AllocationForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' No concept counts as selected until a button is checked.
            idsesion = 0
            AmountEdit.EditValue = GridHelper.SumGridColumnWhereInList(Me.gridVista, "acPor", "Precio", Me.validaciones)
            ' Settings must load before the list is built, because the button texts use the
            ' truncation length and CurrencySymbol they set.
            ObtenerLas_Matriz_DE_CONCEPTOS()
            CargarListaDeConceptos()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally, so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ' NOTA EN DINERO
    Private Sub ObtenerLas_Matriz_DE_CONCEPTOS()
        Try
            ' When the stored path has no file the user is told and asked to pick one; an empty
            ' path skips all loading and keeps every value at its default.
            Dim ArchivoXML As String = CStr(DataAccess.SettingsKey.GetValue("matrizComisiones", String.Empty))
            If Not System.IO.File.Exists(ArchivoXML) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("No existe el archivo {0}. Contacte con el Administrador"), ArchivoXML), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ArchivoXML = AppHelper.ShowOpenFileDialog("Vistas/Configuraciones/matrizComisiones", String.Empty)
            End If
            If ArchivoXML.Length > 0 Then
                Dim XDocumento As XElement = XDocument.Load(ArchivoXML).Root
                ' Each element is parsed in its own Try, so one missing or malformed entry leaves
                ' only that field at its default; a missing element makes Value throw into the
                ' same empty Catch.
                Try
                    PorcComisionNotaEnDinero = Integer.Parse(XDocumento.Element("NComisionEnDinero").Value)
                Catch
                End Try
                Try
                    porcStockNotaEnDinero = Integer.Parse(XDocumento.Element("NStockEnDinero").Value)
                Catch
                End Try
                Try
                    ConceptoNotaEnDinero = Integer.Parse(XDocumento.Element("NDisparadorEnDinero").Value)
                Catch
                End Try
                Try
                    TituloNotaEnDinero = XDocumento.Element("TTitulo").Value
                Catch
                End Try
                Try
                    PreTextoNotaEnDinero = XDocumento.Element("TPretexto").Value
                Catch
                End Try
                Try
                    TextoPrecios = XDocumento.Element("TTextoPrecio").Value
                Catch
                End Try
                Try
                    vinculacionComision = Boolean.Parse(XDocumento.Element("VinculacionComision").Value)
                Catch
                End Try
                Try
                    porcPrecioNotaEnDinero = Integer.Parse(XDocumento.Element("NPrecioEnDinero").Value)
                Catch
                End Try
                Try
                    disparadorNotaEnDinero = AppHelper.ParseIntOrDefault(XDocumento.Element("NformuladDisparadorEnDinero").Value)
                Catch
                End Try
                Try
                    mostrarNotaEnDinero = Boolean.Parse(XDocumento.Element("MostrarComisionDinero").Value)
                Catch
                End Try
                If mostrarNotaEnDinero Then
                    CurrencySymbol = "*"
                Else
                    CurrencySymbol = String.Empty
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub CargarLaFuncionesPorXML()
        Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub CargarListaDeConceptos()

        Dim orders As SqlClient.SqlDataReader = Nothing
        Dim uorders As OleDb.OleDbDataReader = Nothing
        Try
            Dim preciof As Decimal

            ' IsDirty picks the SQL Server reader; otherwise the same query runs as an OleDb
            ' reader through DataAccess2. Both branches build identical buttons.
            If DataAccess.IsDirty Then
                orders = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, controlSesion, True)
                If orders.HasRows Then
                    While orders.Read
                        preciof = CType(orders(f_precio), Decimal)
                        ' The second price column is used only when both the first price and emp2
                        ' are zero: f_precio 0, emp2 0, f_precio1 4.5 gives 4.5, while f_precio 0
                        ' with emp2 3 keeps 0.
                        If preciof = 0 And orders(emp2) = 0 Then preciof = CType(orders(f_precio1), Decimal)
                        ' The button name is f_nombre, which ClickPorcPrecio and AddsesionProducto
                        ' later convert to an integer id; emp2 is shown as the stock figure.
                        ProcessingState.AddCheckButtonWithText(ButtonFlow, CStr(orders(f_nombre)), FormatLine(CStr(orders(f_nombre_completo)), porcPrecioNotaEnDinero, preciof, CType(orders(emp2), Decimal)), CStr(preciof), ConceptoNotaEnDinero, PorcComisionNotaEnDinero, porcStockNotaEnDinero, New EventHandler(AddressOf ClickPorcPrecio), vinculacionComision, TituloNotaEnDinero, PreTextoNotaEnDinero, TextoPrecios, CStr(orders(f_art)), 7, Nothing)
                    End While
                End If
                ' Closing and clearing here stops the Finally block from closing the reader a
                ' second time; Finally only closes a reader left open by an exception.
                orders.Close()
                orders = Nothing
            Else
                uorders = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, controlSesion, True)
                If uorders.HasRows Then
                    While uorders.Read
                        preciof = CType(uorders(f_precio), Decimal)
                        If preciof = 0 And uorders(emp2) = 0 Then preciof = CType(uorders(f_precio1), Decimal)
                        ProcessingState.AddCheckButtonWithText(ButtonFlow, CStr(uorders(f_nombre)), FormatLine(CStr(uorders(f_nombre_completo)), porcPrecioNotaEnDinero, preciof, CType(uorders(emp2), Decimal)), CStr(preciof), ConceptoNotaEnDinero, PorcComisionNotaEnDinero, porcStockNotaEnDinero, New EventHandler(AddressOf ClickPorcPrecio), vinculacionComision, TituloNotaEnDinero, PreTextoNotaEnDinero, TextoPrecios, CStr(uorders(f_art)), 7, Nothing)
                    End While
                End If
                uorders.Close()
                uorders = Nothing
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If orders IsNot Nothing Then orders.Close()
            If uorders IsNot Nothing Then uorders.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Joins the shortened name, the price and the stock, each rounded to two decimals with halves
    ''' away from zero. With CurrencySymbol "*", a length of 8, untranslated labels and a dot
    ''' decimal separator, "Comision general", 12.345 and 3 give "Comision*Precio: 12.35*Stock: 3".
    ''' Any exception returns an empty string.
    ''' </summary>
    Public Function FormatLine(ByVal textoConcepto As String, ByVal porcPrecioNotaEnDinero As Integer, ByVal getprec As Decimal, ByVal stock As Decimal) As String
        Try
            Return enPor(textoConcepto, porcPrecioNotaEnDinero) + Me.CurrencySymbol + TranslationModule.Translate("Precio: ") + Math.Round(getprec, 2, MidpointRounding.AwayFromZero).ToString + Me.CurrencySymbol + TranslationModule.Translate("Stock: ") + Math.Round(stock, 2, MidpointRounding.AwayFromZero).ToString
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' A negative length makes Substring throw, and the Catch then returns an empty string.
    ''' </summary>
    Private Function enPor(ByVal texto As String, ByVal cant As Integer) As String
        Try
            ' This tests the field, not cant. Both are equal here because FormatLine passes the
            ' field. If texto is not longer than cant, the whole name is returned.
            If porcPrecioNotaEnDinero = 0 OrElse texto.Length <= cant Then Return texto
            Return texto.Substring(0, cant)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Id of the checked concept, taken from its button name.
    ''' </summary>
    Dim idsesion As Integer
    ''' <summary>
    ''' Percentage from the checked button's Tag; stays 0 until a concept is checked.
    ''' </summary>
    Dim porcCom As Decimal = 0
    ''' <summary>
    ''' Type code looked up for the checked concept; 1 and 5 show WarningLabel and make the saved
    ''' amount negative.
    ''' </summary>
    Dim consult As Byte
    ''' <summary>
    ''' Set when saving finds no checked concept, which keeps the form open.
    ''' </summary>
    Dim sinConcepto As Boolean
    Private Sub ClickPorcPrecio(sender As Object, e As EventArgs)
        Try
            Dim btnPres As DevExpress.XtraEditors.CheckButton = CType(sender, DevExpress.XtraEditors.CheckButton)
            ' Only a checking click acts; unchecking a button leaves idsesion, porcCom and consult
            ' as they were.
            If btnPres.Checked Then
                idsesion = CInt(btnPres.Name)
                ProcessingState.SetCheckedExcept(Me.ButtonFlow, False, btnPres)
                porcCom = CType(btnPres.Tag, Decimal)
                ' The lookup key is built from the constants and the id, so id 12 gives
                ' "f_porc12c_p"; it is stored in DataAccess.ControlTypeName before the scalar
                ' query runs.
                DataAccess.ControlTypeName = f_porc + idsesion.ToString + c_p
                consult = DataAccess2.ExecuteScalarByte(DataAccess.ControlTypeName)
                If consult = 1 Or consult = 5 Then WarningLabel.Visible = True Else WarningLabel.Visible = False

                ObtenerTotalProductoConceptos()
            End If
        Catch ex As Exception
            ' On any failure the button is unchecked again, so a concept whose name is not a
            ' number or whose lookup fails does not stay checked.
            If TypeOf sender Is DevExpress.XtraEditors.CheckButton Then CType(sender, DevExpress.XtraEditors.CheckButton).Checked = False
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ObtenerTotalProductoConceptos()
        Try
            ' Base times percentage over 100, so 200 with 15 gives 30. Any failure is swallowed
            ' and leaves PercentEdit as it was.
            PercentEdit.EditValue = AmountEdit.EditValue * porcCom / 100
        Catch ex As Exception

        End Try
    End Sub
    Private Sub AddsesionProducto()


        Try
            Dim consultas As Integer = 0
            ' Takes the first checked button. Every control in ButtonFlow is cast to CheckButton,
            ' so a control of another type throws and is reported by the Catch.
            For Each idphotoselection As DevExpress.XtraEditors.CheckButton In Me.ButtonFlow.Controls
                If idphotoselection.Checked = True Then
                    consultas = consultas + Convert.ToInt32(idphotoselection.Name)
                    Exit For
                End If
            Next

            ' A button named 0 also counts as no selection.
            If consultas = 0 Then
                GridHelper.ShowTimedAlert("Debe seleccionar un concepto", 10000)
                sinConcepto = True
                Exit Sub
            Else
                ' A value of 1 goes through GetMainForm2 and any other value through GetRecordEditForm5.
                ' BtnCancel_Click only gets here for 1 or 2.
                If Me.cronvinculociones = 1 Then
                    ServiceRegistry.GetMainForm2().AddRow(consultas, -1, -1)
                Else
                    ServiceRegistry.GetRecordEditForm5().AppendRow(consultas, -1, -1)
                End If

                Dim focusrow As Integer = gridVista.FocusedRowHandle
                ' The saved amount is the value shown in PercentEdit, not recomputed here; for
                ' type codes 1 and 5 a value of 30 is saved as -30.
                Dim stock As Decimal = PercentEdit.EditValue
                If consult = 1 Or consult = 5 Then
                    stock = stock * (-1)
                End If

                ' The focused row is read after the row is added, and the value goes into that
                ' row's acPor or acDin according to the switch.
                gridVista.SetRowCellValue(focusrow, IIf(ModeSwitch.EditValue = False, "acPor", "acDin"), stock)

                ' GetRecordEditForm5 takes precedence. GetMainForm2 is only refreshed when GetRecordEditForm5 returns
                ' Nothing.
                If Not ServiceRegistry.GetRecordEditForm5() Is Nothing Then
                    If ModeSwitch.EditValue = False Then
                        ServiceRegistry.GetRecordEditForm5().RecalculateMargin()
                    Else
                        ServiceRegistry.GetRecordEditForm5().RecalculateFromPrice()
                    End If
                ElseIf Not ServiceRegistry.GetMainForm2() Is Nothing Then
                    ServiceRegistry.GetMainForm2().RecalculateRow(focusrow)
                End If

                GridHelper.ShowErrorAlert(TranslationModule.Translate("Be clickeado para continuar."), 5000)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            sinConcepto = False
            ' Any other value skips saving and just closes the form.
            Select Case cronvinculociones
                Case 1
                    Call AddsesionProducto()
                Case 2
                    Call AddsesionProducto()
            End Select
        Catch ex As Exception
        Finally
            ' The form closes even when the save failed, but stays open when no concept was
            ' chosen. The row keeps whatever was written before the failure.
            Me.Cursor = Cursors.Arrow
            If Not sinConcepto Then Me.Close()
        End Try
    End Sub
End Class
