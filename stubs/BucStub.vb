' Stand-in for the BUC (the device): answers the program's 7-byte frames on a serial line,
' computed from its own state. No real device is here; this lets the program's code run.
' Usage: mono BucStub.exe --port PATH [--address 1] [--temp 25] [--volts 24.00] [--fan 0]
Module BucStub
    Const RatedPower As Integer = 4600  ' 46.00 dBm, power class 9
    Const HighTemp As Integer = 70
    Const FanLifeLimit As Integer = 3000000
    Const VoltsLow As Integer = 2200, VoltsHigh As Integer = 2600

    Dim Address As Integer = 1, Temp As Integer = 25, Volts As Integer = 2400, FanMinutes As Integer = 0
    Dim Transmit As Boolean, Band As Byte, Ref As Byte
    Dim Att() As Byte = {0, 0, 0}

    Sub Main(ByVal args() As String)
        Dim portName As String = "/dev/ttyS0"
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : portName = args(i + 1)
                Case "--address" : Address = CInt(args(i + 1))
                Case "--temp" : Temp = CInt(args(i + 1))
                Case "--volts" : Volts = CInt(Val(args(i + 1)) * 100)
                Case "--fan" : FanMinutes = CInt(args(i + 1))
            End Select
        Next
        Dim port As New SerialPort(portName, 9600, Parity.None, 8, StopBits.One)
        port.Open()
        Dim frame(6) As Byte, n As Integer
        Do
            Dim b As Integer = port.ReadByte()
            ' RS-232 mode puts two 00 bytes before a frame; a frame never starts with 00.
            If b < 0 OrElse (n = 0 AndAlso b = 0) Then Continue Do
            frame(n) = CByte(b)
            n += 1
            If n = 7 Then
                n = 0
                Dim reply() As Byte = Answer(frame)
                If reply IsNot Nothing Then port.Write(reply, 0, 7)
            End If
        Loop
    End Sub

    ' Two decimal digits written as hex: 10h is address 10.
    Function DecAddress(ByVal b As Byte) As Integer
        Return (b >> 4) * 10 + (b And 15)
    End Function

    Function Sum(ByVal d() As Byte) As Byte
        Dim s As Integer
        For i As Integer = 0 To 5
            s += d(i)
        Next
        Return CByte(s Mod 256)
    End Function

    Function Power() As Integer
        If Not Transmit Then Return 0
        Return RatedPower - (Att(0) * 10 + Att(1)) * 100 - Att(2) * 10
    End Function

    Function Answer(ByVal f() As Byte) As Byte()
        If Sum(f) <> f(6) Then Return Nothing
        If f(0) <> &HAA AndAlso DecAddress(f(0)) <> Address Then Return Nothing
        Dim r(6) As Byte
        Array.Copy(f, 2, r, 1, 4)
        Dim supply As Byte = If(Volts < VoltsLow, 1, If(Volts > VoltsHigh, 2, 0))
        Dim hot As Byte = If(Temp > HighTemp, 1, 0)
        Dim fanLife As Byte = If(FanMinutes > FanLifeLimit, 1, 0)
        Select Case f(1)
            Case &H10
                Dim p As Integer = Power()
                r(1) = CByte(p >> 8) : r(2) = CByte(p And 255)
                r(3) = CByte(Temp And 255)
                r(4) = CByte(hot Or If(Transmit, 8, 0) Or &H90)
                r(5) = &H10
            Case &H11
                Transmit = (f(2) = 1)
            Case &H12
                Address = DecAddress(f(2))
            Case &H14, &H15
                If f(1) = &H14 Then Array.Copy(f, 3, Att, 0, 3)
                r(1) = f(2) : Array.Copy(Att, 0, r, 2, 3)
            Case &H16
                FanMinutes = 0
            Case &H17
                r(1) = CByte((fanLife << 1) Or If(Transmit, 16, 0))
                r(2) = CByte(FanMinutes >> 16 And 255) : r(3) = CByte(FanMinutes >> 8 And 255) : r(4) = CByte(FanMinutes And 255)
            Case &H18
                r(2) = supply : r(3) = CByte(Volts >> 8 And 255) : r(4) = CByte(Volts And 255)
            Case &H19
                r(2) = hot : r(3) = CByte(Temp And 255)
            Case &H1A
                Dim p As Integer = If(f(2) = 0, Power(), 0)
                r(2) = 0 : r(3) = CByte(p >> 8) : r(4) = CByte(p And 255)
            Case &H1B
                r(1) = CByte(hot Or (If(supply <> 0, 1, 0) << 2) Or (fanLife << 5)) : r(2) = 0 : r(3) = 0 : r(4) = 0
            Case &H1C
                r(1) = CByte(Address And 15)
            Case &H1D
                r(1) = Band
            Case &H1E
                Band = f(2)
            Case &H1F
                r(1) = Ref
            Case &H20
                Ref = f(2)
        End Select
        r(0) = CByte((Address And 15) << 4)
        r(6) = Sum(r)
        Return r
    End Function
End Module
