Imports System.Data.SqlClient

Partial Public NotInheritable Class DataAccess

#Region "Các hàm ghi toàn bộ CSDL ra DataTable"
    ''' <summary>
    ''' Hàm chuyển dữ liệu Form thành dòng dữ liệu.
    ''' Nếu có lỗi, hàm trả lại một dòng dữ liệu mới chưa ghi.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function ReadControlValuesToRow(ByVal f As Form, ByVal FieldNames As ArrayList, ByVal ValueMember As String,
                       ByVal DisplayMember As String, ByVal id As Integer) As DataRow
        Dim i As Integer
        'Copy dữ liệu từ Form vào Datarow.
        Dim row As DataRow = GetFirstRow(ValueMember, DisplayMember, id)
        Dim row_before As DataRow = GetFirstRow(ValueMember, DisplayMember, id)

        Try
            For i = 0 To FieldNames.Count - 1
                '*- Tìm các Control có tên là FieldNames(i) trên Form - ở đây tên điều khiển sẽ là tên của cột trong cơ sở dữ liệu.
                ActiveHostControl = f.Controls(FieldNames(i))
                ControlTypeName = ActiveHostControl.GetType().Name
                If ControlTypeName = CallerVerifier.GetString2(-1144461712) Or ControlTypeName = CallerVerifier.GetString2(-1144133661) Or ControlTypeName = CallerVerifier.GetString2(-1144461758) Then
                    If i = 0 Then
                        row(i) = IIf(ActiveHostControl.Text = String.Empty, 0, ActiveHostControl.Text)
                    Else
                        row(i) = ActiveHostControl.Text
                    End If
                ElseIf ControlTypeName = CallerVerifier.GetString2(-1144461744) Then
                    ServerComboBox = f.Controls(FieldNames(i))
                    If ServerComboBox.SelectedIndex = -1 Then
                        row(i) = DBNull.Value
                    Else
                        row(i) = ServerComboBox.SelectedValue
                    End If
                ElseIf ControlTypeName = CallerVerifier.GetString2(-1144461791) Then
                    TrustedConnectionCheck = f.Controls(FieldNames(i))
                    row(i) = TrustedConnectionCheck.Checked
                End If
            Next i
            Return row
        Catch
            Return row_before
        End Try
    End Function
    ''' <summary>
    ''' Nạp lại nguồn dữ liệu cho ComboBox theo Tag, giữ lại giá trị đang chọn.
    ''' Nếu ô chưa chọn nội dung nào (SelectedValue là DBNull) thì chọn item 0.
    ''' </summary>
    ''' <param name="cb"></param>
    ''' <remarks></remarks>
    Public Shared Sub ReloadComboBoxBinding(ByVal cb As ComboBox)
        Try
            Dim Key As Integer = IIf(IsDBNull(cb.SelectedValue), 0, cb.SelectedValue) ' Trường hợp cb.SelectedValue = DBNull.Value sẽ biến chuyển nó thành 0
            BindComboBox(cb, cb.Tag, cb.ValueMember, cb.DisplayMember)
            If Key = 0 Then 'Nếu chưa chọn thì chọn item 0.
                cb.SelectedIndex = 0
            Else
                cb.SelectedValue = Key
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Hàm tô màu các Control của Form theo câu truy vấn lọc
    ''' </summary>
    ''' <param name="f"></param>
    ''' <param name="query"></param>
    ''' <remarks></remarks>
    Public Shared Sub ApplyHighlightColors(ByVal f As Form, ByVal query As String, ByVal FieldNames As List(Of Control), ctrl As ProcessingState.ColumnLists)
        Dim i As Integer
        Try
            For i = 0 To FieldNames.Count - 1
                ActiveHostControl = FieldNames(i)
                If query.Contains(ctrl.Labels(i)) Then
                    ActiveHostControl.BackColor = Color.FromName(SettingsKey.GetValue(CallerVerifier.GetString2(-1144461774), CallerVerifier.GetString2(-1144461795)))
                ElseIf ActiveHostControl.GetType().Name = CallerVerifier.GetString2(-1144461791) Or ActiveHostControl.GetType().Name = CallerVerifier.GetString2(-1144461334) Then
                    ActiveHostControl.BackColor = SystemColors.Control
                Else
                    ActiveHostControl.BackColor = SystemColors.Window
                End If
            Next i
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Tạo một List có số phần tử bằng SoLuong, mỗi phần tử mang giá trị ngầm định.
    ''' </summary>
    ''' <param name="SoLuong">Số lượng phần tử sẽ tạo ra</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateBlankStrings(ByVal SoLuong As Integer) As List(Of String)
        Dim RowId As New List(Of String)
        For i = 1 To SoLuong
            RowId.Add(CallerVerifier.GetString2(-1144224437))
        Next i
        Return RowId
    End Function
    ''' <summary>
    ''' Kiểm tra List(Of String) có trống hoặc toàn giá trị ngầm định
    ''' </summary>
    ''' <param name="StringList"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function AreAllFilled(ByVal StringList As List(Of String)) As Boolean
        Try
            For i = 0 To StringList.Count - 1
                If StringList(i) <> String.Empty And StringList(i) <> CallerVerifier.GetString2(-1144224437) Then
                    Return False
                End If
            Next i
            Return True
        Catch
            Return False
        End Try
    End Function
    Public Shared Function BuildSearchQuery(ByVal FieldName As String, ByVal Value As String) As String
        Try
            ControlTypeName = CallerVerifier.GetString2(-1144461320) + FieldName + CallerVerifier.GetString2(-1144504419) + FieldName + CallerVerifier.GetString2(-1144504552) + AppHelper.EscapeQuotes(Value) + CallerVerifier.GetString2(-1144101247)
            Return ExecuteScalarString(ControlTypeName)
        Catch
            Return String.Empty
        End Try
    End Function
    Public Shared Function BuildAltSearchQuery(ByVal FieldName As String, ByVal Value As String) As String
        Try
            ControlTypeName = CallerVerifier.GetString2(-1144504817) + FieldName + CallerVerifier.GetString2(-1144504419) + FieldName + CallerVerifier.GetString2(-1144504552) + AppHelper.EscapeQuotes(Value) + CallerVerifier.GetString2(-1144101247)
            Return ExecuteScalarString(ControlTypeName)
        Catch
            Return String.Empty
        End Try
    End Function
    Public Shared Function PrefixedText(ByVal Text As String) As Object
        Return CallerVerifier.GetString2(-1144461451) & Text & String.Empty
    End Function
    Public Shared Function FormatLabelText(ByVal de As String, ByVal en As String, ByVal CheckWild As Boolean) As Object
        Return CallerVerifier.GetString2(-1144461514) & IIf(CheckWild, CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144461086) & en & CallerVerifier.GetString2(-1144186086) & de & String.Empty
    End Function
    ''' <summary>
    ''' Nối chuỗi ký tự. Phần nào rỗng thì bỏ qua
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <param name="FolderName"></param>
    ''' <param name="FileFormat"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function JoinNonEmpty(ByVal FileName As String, ByVal FolderName As String, ByVal FileFormat As String) As String
        Try
            Dim Temp As String = FileName
            If FolderName.Length > 0 Then Temp = Temp + CallerVerifier.GetString2(-1144252861) + FolderName
            If FileFormat.Length > 0 Then Temp = Temp + CallerVerifier.GetString2(-1144148638) + FileFormat
            Return Temp
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Gán giá trị mặc định cho các ô DBNull của dòng dữ liệu theo kiểu của cột
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="IsModedate">True thì cột ngày tháng rỗng được gán thời gian hiện tại</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FillNullColumnsWithDefaults(ByVal row As DataRow, IsModedate As Boolean) As DataRow
        Try
            For Each col As DataColumn In row.Table.Columns
                If row(col) Is DBNull.Value Then
                    If col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                        row.BeginEdit()
                        row(col) = String.Empty
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                        row.BeginEdit()
                        row(col) = 0
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                        row.BeginEdit()
                        row(col) = 0
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                        row.BeginEdit()
                        row(col) = 0.0
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                        row.BeginEdit()
                        row(col) = 0
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                        row.BeginEdit()
                        row(col) = False
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                        row.BeginEdit()
                        row(col) = 0.0
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                        row.BeginEdit()
                        If IsModedate = True Then
                            row(col) = Now
                        End If
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                        row.BeginEdit()
                        row(col) = 0
                    ElseIf col.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                        row.BeginEdit()
                        row(col) = String.Empty
                    End If
                    row.EndEdit()
                End If
            Next
            Return row
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString.ToString)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Tạo một DataTable một cột dựa theo mảng StringList, bỏ qua phần tử rỗng
    ''' </summary>
    ''' <param name="StringList"></param>
    ''' <param name="ColumnName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateSingleStringColumnTable(ByVal StringList As List(Of String), ByVal ColumnName As String) As DataTable
        Try
            Dim Table As New DataTable(CallerVerifier.GetString2(-1144099859))
            Dim column0 As New DataColumn(ColumnName)
            column0.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            Table.Columns.Add(column0)
            For column = 0 To StringList.Count - 1
                If StringList(column).Length > 0 Then
                    Dim row As DataRow = Table.NewRow
                    row(ColumnName) = StringList(column)
                    Table.Rows.Add(row)
                End If
            Next
            Return Table
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Tạo một DataTable hai cột từ hai List(Of String) có cùng số phần tử.
    ''' </summary>
    ''' <param name="Id">Giá trị của cột thứ nhất</param>
    ''' <param name="Value">Giá trị của cột thứ hai, theo từng vị trí tương ứng với Id</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateTwoColumnTable(Id As List(Of String), Value As List(Of String), ByVal name_id As String, name_value As String) As DataTable
        Try
            Dim Table As New DataTable(CallerVerifier.GetString2(-1144099859))
            Dim Column_id As New DataColumn(name_id)
            Column_id.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            Dim Column_value As New DataColumn(name_value)
            Column_value.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            Table.Columns.Add(Column_id)
            Table.Columns.Add(Column_value)
            Dim row As DataRow
            For column = 0 To Id.Count - 1
                row = Table.NewRow
                row(name_id) = Id(column)
                row(name_value) = Value(column)
                Table.Rows.Add(row)
            Next
            Return Table
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Tạo một bảng gồm cột chỉ số tăng dần bắt đầu từ Indexid và cột giá trị.
    ''' </summary>
    ''' <param name="Value"></param>
    ''' <param name="IdColumnName"></param>
    ''' <param name="ValueColumnName"></param>
    ''' <param name="Indexid">Chỉ số bắt đầu</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateNumberedTable(ByVal Value As List(Of String), ByVal IdColumnName As String, ByVal ValueColumnName As String, ByVal Indexid As Byte) As DataTable
        Try
            Dim Table As New DataTable(CallerVerifier.GetString2(-1144099859))
            Dim row As DataRow
            Dim column0 As New DataColumn(IdColumnName)
            column0.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144185975))
            Dim column1 As New DataColumn(ValueColumnName)
            column1.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            Table.Columns.Add(column0)
            Table.Columns.Add(column1)
            For pos = 0 To Value.Count - 1
                row = Table.NewRow
                row(IdColumnName) = Indexid + pos
                row(ValueColumnName) = Value(pos)
                Table.Rows.Add(row)
            Next
            Return Table
        Catch
            Return Nothing
        End Try
    End Function
    Public Shared Function CreateSingleIntColumnTable(ByVal StringList As List(Of String), ByVal ColumnName As String) As DataTable
        Try
            Dim Table As New DataTable(CallerVerifier.GetString2(-1144099859))
            Dim column0 As New DataColumn(ColumnName)
            column0.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144185975))
            Table.Columns.Add(column0)
            For column = 0 To StringList.Count - 1
                If StringList(column).Length > 0 Then
                    Dim row As DataRow = Table.NewRow
                    row(ColumnName) = StringList(column)
                    Table.Rows.Add(row)
                End If
            Next
            Return Table
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Nối tất cả nội dung List(Of String) thành một chuỗi có dấu ngăn cách
    ''' </summary>
    ''' <param name="StringList"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function JoinListWithPrefix(ByVal StringList As List(Of String), ByVal Style As Boolean) As String
        Try
            Dim StringValue As String = String.Empty
            For pos = 0 To StringList.Count - 1
                If StringValue.Length > 0 Then
                    StringValue = StringValue + CallerVerifier.GetString2(-1144461672) + StringList(pos)
                Else
                    StringValue = StringList(pos)
                End If
            Next
            If StringValue.Length > 0 Then StringValue = IIf(Style, CallerVerifier.GetString2(-1144252861), String.Empty) & CallerVerifier.GetString2(-1144074022) & StringValue & CallerVerifier.GetString2(-1144100262)
            Return StringValue
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Thêm một cột kiểu chuỗi vào bảng
    ''' </summary>
    ''' <param name="Table"></param>
    ''' <param name="ColumnName"></param>
    ''' <param name="AllowNull"></param>
    ''' <param name="Caption">Tên hiển thị</param>
    ''' <param name="MaxLength"></param>
    ''' <param name="TextDefault"></param>
    ''' <param name="SortNumber">Vị trí cột, -1 thì đặt cuối</param>
    ''' <remarks></remarks>
    Public Shared Sub AddStringColumn(ByVal Table As Data.DataTable, ByVal ColumnName As String, ByVal AllowNull As Boolean, ByVal MaxLength As Integer,
                                     ByVal Caption As String, ByVal TextDefault As String, ByVal SortNumber As Integer)
        Try
            'Đầu tiên thêm một cột mới vào bảng
            Dim col As New DataColumn(ColumnName)
            If Caption <> String.Empty Then col.Caption = Caption
            col.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            col.DefaultValue = TextDefault
            col.AllowDBNull = AllowNull
            If MaxLength > 0 Then col.MaxLength = MaxLength

            'Sau đó ta thêm cột vào bảng
            Table.Columns.Add(col)
            If SortNumber > -1 Then
                Table.Columns(ColumnName).SetOrdinal(SortNumber)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Thêm một cột số nguyên vào bảng, có thể tự tăng
    ''' </summary>
    ''' <param name="Table"></param>
    ''' <param name="ColumnName"></param>
    ''' <param name="SortNumber"></param>
    ''' <param name="Identity"></param>
    ''' <param name="DefaultValue"></param>
    ''' <param name="AllowNull"></param>
    Public Shared Sub AddIntColumn(ByVal Table As DataTable, ByVal ColumnName As String, ByVal SortNumber As Integer, ByVal Identity As Boolean, ByVal DefaultValue As Integer, ByVal AllowNull As Boolean)
        Try
            'Đầu tiên thêm một cột mới vào bảng
            Dim col As New DataColumn(ColumnName)
            col.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144185975))
            col.DefaultValue = DefaultValue
            col.AllowDBNull = AllowNull
            If Identity = True Then
                col.AutoIncrement = True
                col.AutoIncrementSeed = 1
                col.AutoIncrementStep = 1
            End If
            'Sau đó ta thêm cột vào bảng
            Table.Columns.Add(col)
            If SortNumber > -1 Then
                Table.Columns(ColumnName).SetOrdinal(SortNumber)
            End If
        Catch
        End Try
    End Sub
    Public Shared Sub AddColumnWithIdType(ByVal Table As DataTable, ByVal ColumnName As String, ByVal SortNumber As Integer, ByVal Identity As Boolean, ByVal DefaultValue As Integer, ByVal AllowNull As Boolean)
        Try
            'Đầu tiên thêm một cột mới vào bảng
            Dim col As New DataColumn(ColumnName)
            col.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144461070))
            col.DefaultValue = DefaultValue
            col.AllowDBNull = AllowNull
            If Identity = True Then
                col.AutoIncrement = True
                col.AutoIncrementSeed = 1
                col.AutoIncrementStep = 1
            End If
            'Sau đó ta thêm cột vào bảng
            Table.Columns.Add(col)
            If SortNumber > -1 Then
                Table.Columns(ColumnName).SetOrdinal(SortNumber)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Thêm một cột số thập phân vào bảng
    ''' </summary>
    ''' <param name="Table"></param>
    ''' <param name="ColumnName"></param>
    ''' <param name="AllowNull"></param>
    ''' <param name="Caption"></param>
    ''' <param name="DefaultValue"></param>
    ''' <param name="SortNumber"></param>
    ''' <remarks></remarks>
    Public Shared Sub AddDecimalColumn(ByVal Table As DataTable, ByVal ColumnName As String, ByVal AllowNull As Boolean, ByVal Caption As String,
                                    ByVal DefaultValue As Decimal, ByVal SortNumber As Integer)
        Try
            'Đầu tiên thêm một cột mới vào bảng
            Dim col As New DataColumn(ColumnName)
            If Caption <> String.Empty Then col.Caption = Caption
            col.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144185999))
            col.DefaultValue = DefaultValue
            col.AllowDBNull = AllowNull

            'Sau đó ta thêm cột vào bảng
            Table.Columns.Add(col)
            If SortNumber > -1 Then
                Table.Columns(ColumnName).SetOrdinal(SortNumber)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Thêm cột tiền tệ, giá trị mặc định có thể là DBNull
    ''' </summary>
    ''' <param name="Table"></param>
    ''' <param name="ColumnName"></param>
    ''' <param name="AllowNull"></param>
    ''' <param name="Caption"></param>
    ''' <param name="DefaultValue"></param>
    ''' <param name="SortNumber"></param>
    ''' <remarks></remarks>
    Public Shared Sub AddNullableDecimalColumn(ByVal Table As DataTable, ByVal ColumnName As String, ByVal AllowNull As Boolean, ByVal Caption As String,
                                    ByVal DefaultValue? As Decimal, ByVal SortNumber As Integer)
        Try
            'Đầu tiên thêm một cột mới vào bảng
            Dim col As New DataColumn(ColumnName)
            If Caption <> String.Empty Then col.Caption = Caption
            col.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144185999))
            If DefaultValue.HasValue = True Then col.DefaultValue = DefaultValue.Value Else col.DefaultValue = DBNull.Value
            col.AllowDBNull = AllowNull

            'Sau đó ta thêm cột vào bảng
            Table.Columns.Add(col)
            If SortNumber > -1 Then
                Table.Columns(ColumnName).SetOrdinal(SortNumber)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Thêm một cột lưu trữ ngày tháng vào bảng
    ''' </summary>
    ''' <param name="Table">Tên Bảng dữ liệu</param>
    ''' <param name="ColumnName">Tên trường dữ liệu và là duy nhất</param>
    ''' <param name="AllowNull"></param>
    ''' <remarks></remarks>
    Public Shared Sub AddDateColumn(ByVal Table As Data.DataTable, ByVal ColumnName As String, ByVal AllowNull As Boolean)
        Try
            Dim col As New DataColumn(ColumnName)
            col.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144185945))
            col.AllowDBNull = AllowNull
            Table.Columns.Add(col)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Thêm một cột dạng text vào bảng với giá trị mặc định rỗng
    ''' </summary>
    ''' <param name="Table"></param>
    ''' <param name="ColumnName"></param>
    ''' <param name="AllowNull"></param>
    ''' <remarks></remarks>
    Public Shared Sub AddStringColumnWithDefault(ByVal Table As Data.DataTable, ByVal ColumnName As String, ByVal AllowNull As Boolean, ByVal SortNumber As Integer)
        Try
            'Đầu tiên thêm một cột mới vào bảng
            Dim col As New DataColumn(ColumnName)
            col.DataType = System.Type.GetType(CallerVerifier.GetString2(-1144074090))
            col.DefaultValue = String.Empty
            col.AllowDBNull = AllowNull

            'Sau đó ta thêm cột vào bảng
            Table.Columns.Add(col)
            If SortNumber > -1 Then
                Table.Columns(ColumnName).SetOrdinal(SortNumber)
            End If
        Catch
        End Try
    End Sub
    Public Shared Sub AddBoolColumn(ByVal Table As DataTable, ByVal ColumnName As String, ByVal DefaultValue As Boolean, ByVal SortNumber As Integer, ByVal AllowNull As Boolean)
        Try
            'Đầu tiên thêm một cột mới vào bảng
            Dim col As New DataColumn(ColumnName, System.Type.GetType(CallerVerifier.GetString2(-1144185892)))
            col.AllowDBNull = AllowNull
            col.DefaultValue = DefaultValue
            Table.Columns.Add(col)
            If SortNumber > -1 Then
                Table.Columns(ColumnName).SetOrdinal(SortNumber)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Lấy tổng của một cột trong DataTable
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="columnName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SumColumn(ByVal dt As DataTable, columnName As String) As Decimal
        Try
            If (dt Is Nothing) OrElse (dt.Rows.Count = 0) Then Return 0
            Dim sum As Object = dt.Compute(String.Format(CallerVerifier.GetString2(-1144461113), columnName), String.Empty)
            If (sum Is DBNull.Value) OrElse (sum Is Nothing) Then Return 0
            Return Convert.ToDecimal(sum)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461098) + ex.Message.ToString(), 10000)
        End Try
    End Function
    ''' <summary>
    ''' Hàm tính tỉ lệ phần trăm của BaseValue so với Value. 3 so với 40 được 7.5%
    ''' </summary>
    ''' <param name="BaseValue"></param>
    ''' <param name="Value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CalculatePercentage(ByVal BaseValue As Object, Value As Object) As Decimal
        Try
            If (BaseValue Is Nothing) OrElse (IsDBNull(BaseValue)) Then
                Return 0
            End If
            If (Value Is Nothing) OrElse (IsDBNull(Value)) Then
                Return 0
            End If
            Dim _BaseValue As Decimal
            If (Not Decimal.TryParse(BaseValue.ToString, _BaseValue)) Then
                Return 0
            End If
            Dim _Value As Decimal
            If (Not Decimal.TryParse(Value.ToString, _Value)) Then
                Return 0
            End If
            If (_Value = 0) Then
                Return 0
            End If
            Return (_BaseValue * 100) / _Value
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Hàm tính phần trăm chênh lệch của Value so với giá trị cơ sở BaseValue.
    ''' </summary>
    ''' <param name="Value">Giá trị cụ thể tính toán</param>
    ''' <param name="BaseValue">Giá trị cơ sở để so sánh</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CalculatePercentChange(ByVal Value As Object, BaseValue As Object) As Decimal
        Dim _BaseValue As Decimal
        Dim _Value As Decimal
        Try
            If (Value Is Nothing) OrElse (IsDBNull(Value)) Then
                Return 0
            End If
            If (BaseValue Is Nothing) OrElse (IsDBNull(BaseValue)) Then
                Return 0
            End If
            If (Not Decimal.TryParse(Value.ToString, _Value)) Then
                Return 0
            End If
            If (Not Decimal.TryParse(BaseValue.ToString, _BaseValue)) Then
                Return 0
            End If
            If (_BaseValue = 0) Then
                Return 0
            End If
            Return ((_Value - _BaseValue) * 100) / _BaseValue
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Tìm Id của một giá trị trong bảng; nếu chưa có thì thêm mới và trả lại Id vừa thêm.
    ''' </summary>
    ''' <param name="sqlCommand"></param>
    ''' <param name="Table"></param>
    ''' <param name="FieldName"></param>
    ''' <param name="FieldId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LookupOrInsertId(ByVal sqlCommand As SqlCommand, ByVal Table As String,
                                  ByVal FieldName As String, ByVal FieldId As String, ByVal Id As Short) As String
        Try
            If FieldId.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            sqlCommand.CommandText = CallerVerifier.GetString2(-1144461151) + Table + CallerVerifier.GetString2(-1144461174) + FieldName + CallerVerifier.GetString2(-1144461159) + AppHelper.EscapeQuotes(FieldId) + CallerVerifier.GetString2(-1144461161)
            Dim Result As Integer = CInt(sqlCommand.ExecuteScalar())
            If Result > 0 Then Return CStr(Result)
            ControlTypeName = CallerVerifier.GetString2(-1144506856) + Table + CallerVerifier.GetString2(-1144066716) + FieldName + CallerVerifier.GetString2(-1144461203) + AppHelper.TruncateWithWarning(FieldId, Id, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + CallerVerifier.GetString2(-1144101318)
            sqlCommand.CommandText = ControlTypeName
            sqlCommand.ExecuteScalar()
            sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
            Result = CInt(sqlCommand.ExecuteScalar())
            Return CStr(Result)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144461198) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
#End Region
End Class
