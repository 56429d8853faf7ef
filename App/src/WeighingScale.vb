' Reads weight figures from a serial-attached scale and hands them to the UI. The constructor
' creates the port, stores the mode and sets the line settings; OpenPort attaches the receive
' handler before opening the port, and SendRequest clears the last readings and writes a request.
' Replies arrive on the serial thread in portDataReceive, which reads 17-byte frames and passes
' each to parsePortRawData to fill the stored fields and raise the values-changed handlers. The
' getters divide the stored values by optional divisors, and ShowValues pushes them to controls
' through SetControlText, which marshals to the UI thread.
Option Strict On

Imports System.IO.Ports
Imports System.Threading

Public NotInheritable Class WeighingScale

    Private tdPort As SerialPort = Nothing
    Private protocol As ScaleMode = Nothing
#Region "Weighing Datas"
    Private tdWeight As Double = 0
    Private tdNumOfBags As Single = 0F
    Private tdRMA As Decimal = 0D
    Private tdAccNumOfBags As Single = 0F
    Private tdRMAofBags As Decimal = 0D
    Private tdKg As Single = 0F
    Private tdRawDataReceived As String = String.Empty
    Private disposed As Boolean = False
#End Region
    Private valuesChangedHandler As EventHandler

    Public Delegate Sub ControlTextHandler(ByVal value As String, ByVal control As Control)

    ''' <summary>
    ''' SetMode must run before ConfigurePort, because ConfigurePort picks its settings by reading
    ''' the stored mode.
    ''' </summary>
    Public Sub New(ByVal aProtocol As ScaleMode)
        tdPort = New SerialPort
        Me.SetMode(aProtocol)
        Me.ConfigurePort()
    End Sub

    ''' <summary>
    ''' Both known modes get 4800 baud, 8 data bits, no parity and one stop bit; any other mode
    ''' leaves the port's settings as they were.
    ''' </summary>
    Public Sub ConfigurePort()
        If (GetMode() = ScaleMode.Rs232) Then
            tdPort.BaudRate = 4800
            tdPort.Parity = Parity.None
            tdPort.DataBits = 8
            tdPort.StopBits = StopBits.One
        ElseIf (GetMode() = ScaleMode.Scale) Then
            tdPort.BaudRate = 4800
            tdPort.Parity = Parity.None
            tdPort.DataBits = 8
            tdPort.StopBits = StopBits.One
        End If
    End Sub

    Public Sub SetMode(ByVal aProtocol As ScaleMode)
        protocol = aProtocol
    End Sub

    Public Function GetMode() As ScaleMode
        Return protocol
    End Function

    Public Function GetPort() As SerialPort
        Return tdPort
    End Function

    ''' <summary>
    ''' The handler is attached only while the port is closed, so repeated calls do not attach it
    ''' twice. It is attached before Open so that bytes arriving right after opening are not missed.
    ''' Failures are reported in a message box, not thrown.
    ''' </summary>
    Public Sub OpenPort()
        If Not (tdPort.IsOpen) Then
            Try
                AddHandler tdPort.DataReceived, AddressOf portDataReceive
                tdPort.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, CallerVerifier.GetString2(-1143474984), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Detaching first stops the receive handler from running again once this method returns. Close
    ''' errors are shown in a message box.
    ''' </summary>
    Public Sub ClosePort()
        If (tdPort.IsOpen) Then
            Try
                RemoveHandler tdPort.DataReceived, AddressOf portDataReceive
                tdPort.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, CallerVerifier.GetString2(-1143475058), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The three readings and the frame text are cleared first, so the getters return zero until
    ''' the next reply is parsed. A closed port only produces a message naming the port, and nothing
    ''' is written.
    ''' </summary>
    Public Sub SendRequest()
        tdWeight = 0D
        tdRMA = 0D
        tdRMAofBags = 0D
        tdRawDataReceived = String.Empty
        If Not tdPort.IsOpen Then
            Dim portName As String = tdPort.PortName
            MessageBox.Show(String.Format(CallerVerifier.GetString2(-1143475085), portName), CallerVerifier.GetString2(-1143474776), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            If (Me.GetMode = ScaleMode.Rs232) Then
                tdPort.Write(New Byte() {0, 0, 3}, &H0, 3)
            ElseIf (Me.GetMode = ScaleMode.Scale) Then
                tdPort.Write(New Byte() {3, 1, 2, 4, 16, 32, 128}, &H0, 7)
            End If

        End If
    End Sub

    Private Sub portDataReceive(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        Dim comport As SerialPort = CType(sender, SerialPort)
        Dim data As String
        Dim numBytes As Integer = comport.BytesToRead
        If (GetMode() = ScaleMode.Rs232 OrElse GetMode() = ScaleMode.Scale) Then
            ' A reply is 17 bytes with no terminator. Pieces stay buffered until a whole reply is
            ' waiting; with more waiting, whole replies are read one at a time in the order they
            ' came, and the bytes of a reply still arriving stay for the next event.
            Do While (numBytes >= &H11)
                ' An upper bound of &H10 gives 17 elements, indexes 0 to 16, which is one frame.
                Dim frame(&H10) As Char
                ' Read may return fewer than 17 chars; that shorter string is then rejected by the
                ' length check in parsePortRawData.
                Dim count As Integer = comport.Read(frame, 0, &H11)
                numBytes -= count
                data = New String(frame, 0, count)
                parsePortRawData(data)
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Runs on the serial thread. Chars 0-5 form the weight, 6-10 the RMA value and 11-16 the RMA
    ''' of bags. Each char's numeric value is written as decimal text and prepended, so the last
    ''' char of a field leads. For example, weight chars with values 5,2,0,0,0,0 build "000025",
    ''' which gives 25. A value above 9 adds several digits.
    ''' </summary>
    Private Sub parsePortRawData(ByVal value As String)
        If (GetMode() = ScaleMode.Rs232 OrElse GetMode() = ScaleMode.Scale) Then
            If value.Length <> &H11 Then Return
            Dim i As Integer, j As Integer, k As Integer
            Dim weightStr As String = String.Empty
            Dim RMAstr As String = String.Empty
            Dim RMAofBagsstr As String = String.Empty
            i = 0
            Do
                weightStr = (Convert.ToByte(value.Chars(i)).ToString & weightStr)
                ' The frame text only grows here; SendRequest is what resets it, so several
                ' replies to one request accumulate.
                Me.tdRawDataReceived = (Me.tdRawDataReceived & value.Chars(i).ToString)
                i += 1
            Loop While (i <= 5)
            j = 6
            Do
                RMAstr = (Convert.ToByte(value.Chars(j)).ToString & RMAstr)
                Me.tdRawDataReceived = (Me.tdRawDataReceived & value.Chars(j).ToString)
                j += 1
            Loop While (j <= 10)
            k = 11
            Do
                RMAofBagsstr = (Convert.ToByte(value.Chars(k)).ToString & RMAofBagsstr)
                Me.tdRawDataReceived = (Me.tdRawDataReceived & value.Chars(k).ToString)
                k += 1
            Loop While (k <= 16)
            Me.tdWeight = Convert.ToDouble(weightStr)
            Me.tdRMA = Convert.ToDecimal(RMAstr)
            Me.tdRMAofBags = Convert.ToDecimal(RMAofBagsstr)
        End If
        ' Raised after a full parse, but not after the early return for a wrong-length frame.
        OnValuesChanged()
    End Sub

    Public Sub ShowValues(ByVal WeightTxt As Control, ByVal RMATxt As Control, ByVal RMACollectiTxt As Control)
        Me.SetControlText(Me.GetWeight.ToString, WeightTxt)
        Me.SetControlText(Me.GetQuantity.ToString, RMATxt)
        Me.SetControlText(Me.GetAmount.ToString, RMACollectiTxt)
    End Sub

    Public Sub SetControlText(ByVal value As String, ByVal textbox As Control)
        ' BeginInvoke queues the text for the UI thread without blocking the serial thread.
        If textbox.InvokeRequired Then
            Dim handler As ControlTextHandler = New ControlTextHandler(AddressOf Me.SetControlText)
            ' The handler passes the same arguments back into this method, which then runs on the
            ' UI thread and takes the Else branch.
            textbox.BeginInvoke(handler, value, textbox)
        Else : textbox.Text = value : End If
    End Sub

    Public Sub SetWeightDivisor(ByVal value As Single)
        Me.tdNumOfBags = value
    End Sub

    Public Function GetWeightDivisor() As Single
        Return Me.tdNumOfBags
    End Function

    Public Sub SetQuantityDivisor(ByVal value As Single)
        Me.tdAccNumOfBags = value
    End Sub

    Public Function GetQuantityDivisor() As Single
        Return Me.tdAccNumOfBags
    End Function

    Public Sub SetAmountDivisor(ByVal value As Single)
        Me.tdKg = value
    End Sub

    Public Function GetAmountDivisor() As Single
        Return Me.tdKg
    End Function

    ''' <summary>
    ''' A divisor of zero returns the raw value. Otherwise, with a weight of 25 and a divisor of 2,
    ''' the result is 12.5.
    ''' </summary>
    Public Function GetWeight() As Double
        If Me.tdNumOfBags = 0 Then
            Return Me.tdWeight
        Else
            Return Convert.ToDouble((Me.tdWeight / Me.tdNumOfBags))
        End If
    End Function

    ''' <summary>
    ''' The RMA value is divided as Decimal by the quantity divisor, and zero again returns the raw
    ''' value.
    ''' </summary>
    Public Function GetQuantity() As Decimal
        If Me.tdAccNumOfBags = 0 Then
            Return Me.tdRMA
        Else
            Return Convert.ToDecimal((Me.tdRMA / Convert.ToDecimal(Me.tdAccNumOfBags)))
        End If
    End Function

    ''' <summary>
    ''' The RMA of bags is divided by the amount divisor, and zero returns the raw value.
    ''' </summary>
    Public Function GetAmount() As Decimal
        If Me.tdKg = 0 Then
            Return Me.tdRMAofBags
        Else
            Return Convert.ToDecimal((Me.tdRMAofBags / AlnoLin.General.Convert.ToDecimal(Me.tdKg)))
        End If
    End Function

    Public Function GetFrameText() As String
        Return Me.tdRawDataReceived
    End Function

    ''' <summary>
    ''' This is a lock-free add. If another thread changed the field between the read and
    ''' CompareExchange, the returned value differs from the snapshot, and the combine is retried on
    ''' the newer list.
    ''' </summary>
    Public Sub AddValuesChangedHandler(ByVal value As EventHandler)
        Dim eventHandler As EventHandler = valuesChangedHandler
        Dim eventHandler2 As EventHandler
        Do
            eventHandler2 = eventHandler
            Dim value2 As EventHandler = CType([Delegate].Combine(eventHandler2, value), EventHandler)
            eventHandler = Interlocked.CompareExchange(valuesChangedHandler, value2, eventHandler2)
        Loop While eventHandler IsNot eventHandler2
    End Sub

    ''' <summary>
    ''' Mirrors the add loop, retrying the removal until no other thread has changed the list in
    ''' between.
    ''' </summary>
    Public Sub RemoveValuesChangedHandler(ByVal value As EventHandler)
        Dim eventHandler As EventHandler = valuesChangedHandler
        Dim eventHandler2 As EventHandler
        Do
            eventHandler2 = eventHandler
            Dim value2 As EventHandler = CType([Delegate].Remove(eventHandler2, value), EventHandler)
            eventHandler = Interlocked.CompareExchange(valuesChangedHandler, value2, eventHandler2)
        Loop While eventHandler IsNot eventHandler2
    End Sub

    ''' <summary>
    ''' The field is copied first, so a concurrent removal that empties it cannot cause a call on
    ''' Nothing. Handlers run on whatever thread parsed the frame, usually the serial thread.
    ''' </summary>
    Protected Sub OnValuesChanged()
        Dim eventHandler As EventHandler = valuesChangedHandler
        If eventHandler IsNot Nothing Then
            eventHandler.Invoke(Me, EventArgs.Empty)
        End If
    End Sub

    Public Sub Dispose()
        DisposeResources(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The flag is set only on the disposing path, so later calls with True do nothing. ClosePort
    ''' detaches the receive handler before the port is disposed and cleared.
    ''' </summary>
    Protected Sub DisposeResources(ByVal disposing As Boolean)
        If Not disposed Then
            If disposing Then
                If tdPort IsNot Nothing Then
                    ClosePort()
                    tdPort.Dispose()
                    tdPort = Nothing
                End If
                disposed = True
            End If
        End If
    End Sub
End Class
