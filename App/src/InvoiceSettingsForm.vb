' Loads one stored JSON settings record chosen by the constructor's number, shows two of its
' fields in a checkbox and combo box, and saves them back on the button click. The Par_Info_Json
' text box carries the JSON both ways, and each step reports errors through a timed alert instead
' of throwing.
Imports Newtonsoft.Json

Public Class InvoiceSettingsForm

    Private Namber_QrCodeString As String

    Private ObviFen_CofigString As String


    ''' <summary>
    ''' The number is kept as a string, so the default 0 makes the record key end in "0".
    ''' </summary>
    Sub New(Optional number As Integer = 0)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 初始化InitializeComponent()调用之后的任何参数
        Namber_QrCodeString = number

    End Sub

    Private Sub StockFiduciaryBySerialForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ''構建屬性值
            Dim newDataSource As List(Of String) = New List(Of String)(New String() {
                "CNY-17%",
                "CNY-增值稅專業發票"
                })
            '構建combolist                
            GridHelper.FillComboBoxItems(Par_InvoiceTypeCode, newDataSource, True, 12, False)
            ' The record key is the prefix plus the number, so number 5 reads "BBee配置5".
            Par_Info_Json.Text = DataAccess2.ExecuteScalarString("BBee配置" + Namber_QrCodeString.ToString())
            Par_Info_Json_DisplayText()


        Catch ex As Exception
            GridHelper.ShowTimedAlert("數據上傳工單初始化出錯：" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub Par_Info_Json_DisplayText()

        Try

            ' Bad JSON throws into the alert below, and a Nothing result leaves the controls as
            ' they were.
            Dim Par_Info_Json_Temp As InvoiceModels.MarkingOptions = JsonConvert.DeserializeObject(Of InvoiceModels.MarkingOptions)(Par_Info_Json.Text)
            If Par_Info_Json_Temp IsNot Nothing Then

                '拉取NA5其他信息數值
                AD_IfNotQrCodeNotPrint.Checked = Par_Info_Json_Temp.AD_IfNotQrCodeNotPrint
                Par_InvoiceTypeCode.Text = Par_Info_Json_Temp.Par_InvoiceTypeCode
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("配置解析報錯：" & ex.Message.ToString(), 10000)
        End Try

    End Sub

    '創建NA5其他信息數值
    Private Sub Par_Info_Json_CreatNa5GridPluginInfo()

        Try
            '創建NA5其他信息數值
            Dim QrCodeItem As New InvoiceModels.MarkingOptions()

            QrCodeItem.AD_IfNotQrCodeNotPrint = AD_IfNotQrCodeNotPrint.Checked
            QrCodeItem.Par_InvoiceTypeCode = Par_InvoiceTypeCode.Text
            ' The text box is overwritten, so only the control values are saved and any hand edits
            ' to the JSON are dropped.
            Par_Info_Json.Text = JsonConvert.SerializeObject(QrCodeItem)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("配置創建報錯：" & ex.Message.ToString(), 10000)
        End Try


    End Sub

    '保存配置信息
    Private Sub BT_ShowInvForm_Click(sender As Object, e As EventArgs) Handles BT_ShowInvForm.Click
        Try
            ' This must run first so the text sent below matches the current controls.
            Par_Info_Json_CreatNa5GridPluginInfo()
            ' The command joins the escaped JSON and the number with "@".
            DataAccess.ControlTypeName = "上班工單配置創建：" & "&_&_&" + AppHelper.EscapeQuotes(Par_Info_Json.Text) + "@" + Namber_QrCodeString.ToString()
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("保存配置信息出錯：" + ex.Message.ToString(), 10000)
        End Try
    End Sub


End Class
