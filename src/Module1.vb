' Drives a BUC over a serial port and shows its replies on Form2. A command typed as
' space-separated hex is turned into bytes with an appended 8-bit sum (CHex2Byte, Cs). Unless
' IFmode is set, two zero bytes are put in front, and SendCom writes the result and then calls
' RecvCom. RecvCom waits for a 7-byte reply, picks a decoder number by matching the sent command
' code against sysCmnd, and hands the bytes to DecResp, which fills Form2 fields, can append a CSV
' line, and returns a hex dump with a checksum verdict. MyCon and DefPort rebuild SerialPort1 from
' the port name on Form1; RecvCom closes the port after every reply and SendCom reopens it.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO

Module Module1

    ''' <summary>
    ''' DecResp does not read this field, because its parameter of the same name hides it.
    ''' </summary>
    Public Resp() As Byte
    Public Cardat(220) As Byte
    Public BucAdd As Byte
    Public TAtt As Integer = 0
    ''' <summary>
    ''' True selects RS-485: RTS and DTR stay low and SendCom sends no leading zero bytes. False
    ''' raises RTS and DTR and adds two zero bytes before each command.
    ''' </summary>
    Public IFmode As Boolean = False
    Public Amode As Integer
    ''' <summary>
    ''' Its order defines DecResp's case numbers: RecvCom passes the position of the entry whose
    ''' first two characters match the sent command code.
    ''' </summary>
    Public sysCmnd() As String
    Private ftHandle As Long

    Private Function Acode(ByVal ATTVal As Integer) As Integer
        ' Counts down from 31 in steps of 8, so 31 gives 0 and 10 gives (31 - 10) * 8 = 168.
        Acode = (31 - ATTVal) * 8
    End Function

    Public ReadOnly Property MyCon()
        Get
            AppearDisp()
            ' When DefPort returns False, MyCon is never assigned and the property returns Nothing
            ' rather than False.
            If DefPort Then
                'Connect COM Port
                On Error Resume Next
                DesAppearDisp()
                ' Because of Resume Next, an error from DesAppearDisp only shows up through
                ' Err.Number. A message box is then shown and False returned.
                If Err.Number <> 0 Then
                    If MsgBox("You can not conect to BUC. Check ComPort Number.") = vbOK Then
                        Err.Clear()
                    End If
                    MyCon = False
                Else
                    MyCon = True
                End If
            Else
            End If
        End Get
    End Property

    ReadOnly Property DefPort()
        Get
            ' Starts as False. Any exception after the On Error line jumps to the Err label at the
            ' end, so True is returned only when the port was configured and opened.
            DefPort = False
            BucAdd = 1  'BUC Address
            InitIndex()
            On Error GoTo Err
            ' Each connect closes the previous SerialPort and makes a new one. It also resets BucAdd
            ' to 1 and the form's index fields.
            Form2.SerialPort1.Close()
            Form2.SerialPort1 = New SerialPort()
            Form2.SerialPort1.PortName = Form1.ComboBox1.Text
            Form2.SerialPort1.BaudRate = 9600
            Form2.SerialPort1.Parity = Parity.None
            Form2.SerialPort1.StopBits = StopBits.One
            Form2.SerialPort1.DataBits = 8
            If IFmode = True Then
                'RS-485 mode
                Form2.SerialPort1.RtsEnable = False
                Form2.SerialPort1.DtrEnable = False
            Else
                Form2.SerialPort1.RtsEnable = True
                Form2.SerialPort1.DtrEnable = True
                'RS-232 mode
            End If
            Form2.SerialPort1.Handshake = Handshake.None
            If (Form2.SerialPort1.IsOpen = False) Then
                Form2.SerialPort1.Open()
            End If

            DefPort = True
Err:
        End Get
    End Property

    ReadOnly Property MyDisCon()
        Get
            AppearDisp()
            'Disconnect COM Port
            On Error GoTo Jerr
            ' An error from Close jumps to Jerr inside the Else branch and yields False. Otherwise
            ' the result is True, whether or not the port was open.
            If (Form2.SerialPort1.IsOpen() = True) Then
                Form2.SerialPort1.Close()
            End If
            If Err.Number = 0 Then

                MyDisCon = True
            Else
Jerr:
                MyDisCon = False
            End If
        End Get
    End Property

    'Receive a com result
    Public Function RecvCom() As Boolean

        Dim Dat(6) As Byte
        Dim Dp As Integer
        Dim i As Byte

        ' Polls every 10 ms for a full 7-byte reply and gives up after 51 polls, about half a
        ' second.
        While (Form2.SerialPort1.BytesToRead < 7)
            System.Threading.Thread.Sleep(10)
            i = i + 1
            If i > 50 Then
                Exit While
            End If
        End While

        If i > 100 Then
            Form2.SerialPort1.DiscardInBuffer()
            RecvCom = False
            GoTo jerr
        End If

        ' A reply shorter than 7 bytes is thrown away and counted as a failure.
        If Form2.SerialPort1.BytesToRead >= 7 Then

            ' Characters 4-5 of the sent text are its second hex byte, for example "05" in "01 05
            ' ...". Dp ends as the position of the first matching entry, or as the entry count
            ' when none matches.
            For Each a In sysCmnd
                If Mid(Form2.TextBoxSnd.Text, 4, 2) = Left(a, 2) Then
                    Exit For
                Else
                    Dp += 1
                End If
            Next
            Form2.SerialPort1.Read(Dat, 0, 7)
            Form2.TextBoxResp.Text = DecResp(Dat, Dp)
        Else
            Form2.SerialPort1.DiscardInBuffer()
            RecvCom = False
            GoTo jerr
        End If
        RecvCom = True
jerr:
        Form2.SerialPort1.Close()

        Form2.WakeButton()

    End Function

    ''' <summary>
    ''' Id is passed through to CHex2Byte. The result is RecvCom's, so it is True only when a full
    ''' 7-byte reply arrived.
    ''' </summary>
    Public Function SendCom(ByVal Comnd As String, Optional ByVal Id As Boolean = True) As Boolean
        If Not Form2.SerialPort1.IsOpen Then Form2.SerialPort1.Open()
        Dim bCmd(), sCmd() As Byte
        Dim i As Integer = 0

        bCmd = CHex2Byte(Comnd, Id)
        If IFmode Then
            sCmd = bCmd
        Else
            ' In RS-232 mode the frame grows by two. A 7-byte command b0..b6 becomes 9 bytes: 0,
            ' 0, b0..b6.
            ReDim sCmd(bCmd.Length + 1)
            For i = 0 To bCmd.Length + 1
                If i < 2 Then
                    sCmd(i) = 0
                Else
                    sCmd(i) = bCmd(i - 2)
                End If
            Next
        End If
        Form2.SerialPort1.Write(sCmd, 0, sCmd.Length)
        ' The reply is only read if the write buffer has already drained. Otherwise False is
        ' returned without reading.
        If Form2.SerialPort1.BytesToWrite = 0 Then
            Return RecvCom()
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Id selects the layout of the 7-byte reply. Case numbers with no branch skip straight to
    ''' logging and the hex dump. The returned text goes into TextBoxResp.
    ''' </summary>
    Private ReadOnly Property DecResp(ByVal Resp() As Byte, ByVal Id As Integer) As Object
        Get

            ' Resume Next lets decoding go on after any single failing assignment, such as an
            ' out-of-range SelectedIndex.
            On Error Resume Next

            Select Case Id
                Case 0  'Status
                    ' The address is the high nibble of byte 0 as two digits: 0x30 gives 3, shown
                    ' as "03".
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    ' Power is a big-endian 16-bit value in hundredths: bytes 0x01 and 0xF4 give
                    ' 500 / 100 = 5.
                    Form2.Dat02.Text = (Resp(1) * 256 + Resp(2)) / 100  'Power
                    Form2.Dat03.Text = GetTemp(Resp(3))  'Temperture
                    Form2.Dat04.Text = DecAlarm(Resp(4) Mod 2, Form2.Dat04, 0)
                    ' (x Mod 4 - x Mod 2) >> 1 isolates bit 1 of byte 4. For x = 10: 2 - 0 = 2,
                    ' and 2 >> 1 = 1. The next two lines take bits 2 and 3 the same way.
                    Form2.Dat05.Text = DecAlarm((Resp(4) Mod 4 - Resp(4) Mod 2) >> 1, Form2.Dat05, 7)
                    Form2.Dat06.Text = DecAlarm((Resp(4) Mod 8 - Resp(4) Mod 4) >> 2, Form2.Dat06, 8)
                    Form2.Dat07.Text = DecAlarm((Resp(4) Mod 16 - Resp(4) Mod 8) >> 3, Form2.Dat07, 4)
                    Form2.Dat08.Text = DecPowClass(Resp(4) >> 4)
                    Form2.Dat09.Text = Resp(5) >> 4
                    ' Bit 3 of byte 4, the same bit shown in Dat07, also drives the transmit
                    ' label.
                    If Resp(4) Mod 16 - Resp(4) Mod 8 = 8 Then 'SW Status
                        Form2.SwLabel.Visible = True
                        Form2.SwLabel.Text = "Transmit On"
                        Form2.SwLabel.ForeColor = Color.Red
                    Else
                        Form2.SwLabel.Visible = True
                        Form2.SwLabel.Text = "Transmit Off"
                        Form2.SwLabel.ForeColor = Color.Black
                    End If
                Case 1  'Power ON
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                Case 2  'Power OFF
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                Case 3  'Mutting
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                Case 4  'Att
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    ' Attenuation is byte 2 times 10, plus byte 3, plus byte 4 in tenths: 1, 5, 5
                    ' gives 15.5.
                    Form2.dtAtt.Text = (Resp(2) * 10 + Resp(3)) + Resp(4) / 10
                Case 5  'Pull Att
                    Dim tmp As Single
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    tmp = (Resp(2) * 10 + Resp(3)) + Resp(4) / 10
                    ' A byte 3 of 170 shows 0 with no range check. Any other value outside 0 to
                    ' just under 31.6 only shows a message and leaves dtAtt unchanged.
                    If Resp(3) = 170 Then
                        Form2.dtAtt.Text = 0
                    Else
                        If tmp < 0 Or tmp >= 31.6 Then
                            If MsgBox("Error! -- Value is out of range.") <> vbOK Then
                                Err.Clear()

                            End If
                        Else

                            Form2.dtAtt.Text = tmp
                        End If

                    End If

                Case 6  'Fan Re-Setting
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address

                Case 7  'Pull FAN Status
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    Form2.almFan.Text = DecAlarm(Resp(1) And 1, Form2.almFan, 0)
                    Form2.almFanLife.Text = DecAlarm((Resp(1) And 2) >> 1, Form2.almFanLife, 5)
                    Form2.FanStatus.Text = DecAlarm((Resp(1) And 16) >> 4, Form2.FanStatus, 6)
                    ' Fan life is a 24-bit big-endian count from bytes 2-4: 0x00, 0x01, 0x00 gives
                    ' 256.
                    Form2.dtFanlife.Text = Resp(2) * 2 ^ 16 + Resp(3) * 2 ^ 8 + Resp(4)
                Case 8  'Pull Power Status
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    Form2.IdPS.Text = Resp(1)              'power detector ID
                    ' Byte 2 has three states here: 0 Normal, 1 UnderLimit, anything else
                    ' OverLimit.
                    Form2.almPS.Text = DecAlarm(Resp(2), Form2.almPS, 2)
                    Form2.dtPS.Text = (Resp(3) * 256 + Resp(4)) / 100
                Case 9  'Pull Temp Status
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    Form2.IdTemp.Text = Resp(1)             ' ID Temperture Sensor
                    Form2.almTmp.Text = DecAlarm(Resp(2), Form2.almTmp, 0)
                    Form2.dtTemp.Text = GetTemp(Resp(3))  'Temperture
                Case 10  'Pull Power Monitor
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    Form2.IdPM.Text = DecAlarm(Resp(1), Form2.IdPM, 3)
                    Form2.almPM.Text = DecAlarm(Resp(2), Form2.almPM, 0)
                    Form2.dtPM.Text = (Resp(3) * 256 + Resp(4)) / 100
                Case 11  'Pull Tx Alarm Status
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    Form2.Talm00.Text = DecAlarm(Resp(1) And 1, Form2.Talm00, 0)
                    Form2.Talm01.Text = DecAlarm((Resp(1) And 2) >> 1, Form2.Talm01, 0)
                    Form2.Talm02.Text = DecAlarm((Resp(1) And 4) >> 2, Form2.Talm02, 0)
                    Form2.Talm03.Text = DecAlarm((Resp(1) And 8) >> 3, Form2.Talm03, 0)
                    Form2.Talm04.Text = DecAlarm((Resp(1) And 16) >> 4, Form2.Talm04, 0)
                    Form2.Talm05.Text = DecAlarm((Resp(1) And 32) >> 5, Form2.Talm05, 1)
                    Form2.Talm15.Text = DecAlarm((Resp(1) And 64) >> 6, Form2.Talm15, 1)
                    Form2.Talm06.Text = DecAlarm((Resp(1) And 128) >> 7, Form2.Talm06, 0)
                    Form2.Talm07.Text = DecAlarm(Resp(2) And 1, Form2.Talm07, 0)
                    Form2.Talm08.Text = DecAlarm((Resp(2) And 2) >> 1, Form2.Talm08, 0)
                    Form2.Talm09.Text = DecAlarm((Resp(2) And 4) >> 2, Form2.Talm09, 0)
                    Form2.Talm10.Text = DecAlarm((Resp(2) And 8) >> 3, Form2.Talm10, 0)
                    Form2.Talm11.Text = DecAlarm((Resp(2) And 16) >> 4, Form2.Talm11, 0)
                    Form2.Talm12.Text = DecAlarm((Resp(2) And 32) >> 5, Form2.Talm12, 0)
                    Form2.Talm13.Text = DecAlarm((Resp(2) And 64) >> 6, Form2.Talm13, 0)
                    Form2.Talm14.Text = DecAlarm((Resp(2) And 128) >> 7, Form2.Talm14, 0)

                Case 12 'Pull Address
                    ' Unlike the other cases, the address comes from the low nibble of byte 1.
                    Form2.BucAdd2.Text = Cid(Resp(1) And 15)
                Case 13 'Pull band selected
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    ' Byte 1 is used directly as the list index. A value past the list end throws,
                    ' and Resume Next skips that assignment.
                    Form2.IdBsel.SelectedIndex = Resp(1)
                Case 15 'Pull Reference 10MHz
                    Form2.Dat01.Text = Cid(Resp(0) >> 4)    'Address
                    Form2.IdRef.SelectedIndex = Resp(1)

            End Select

            If Form2.Rpt.Checked = True Then
                Dim tmp As String
                tmp = Form2.Dat01.Text & "," & Form2.Dat02.Text & "," & Form2.Dat03.Text & "," & Form2.Dat04.Text & "," & Form2.Dat05.Text & "," & Form2.Dat06.Text & "," & Form2.Dat07.Text & "," & Form2.Dat08.Text & "," & Form2.Dat09.Text & "," & Format(Now, "MM/d/yyyy") & "," & Format(Now, "HH:mm:ss")
                ' The decoded fields, plus date and time, are appended under StartLog's header.
                WriteLog(tmp & vbCrLf)

            End If
            ' iSize equals the reply length, 7, giving one line per byte.
            Dim iStart As Integer = 1
            Dim iSize As Integer = Resp.GetLength(0) - iStart + 1
            Dim strarray(iSize - 1) As String

            Dim Counter As Integer

            For Counter = 0 To UBound(strarray) - 1
                ' Adding 256 forces at least three hex digits, and the leading 1 is dropped: 5
                ' gives Hex(261) = "105", shown as "05".
                strarray(Counter) = Mid(Hex(Resp(Counter) + 256), 2, 2)
            Next Counter
            ' After the loop Counter is 6. The line for the last byte is replaced by the checksum
            ' verdict, so that byte's hex value is not shown.
            If Csf(Resp) = Resp(Resp.Length - 1) Then
                strarray(Counter) = ""
            Else
                strarray(Counter) = "Check SUM Error"
            End If

            Return Join(strarray, vbCrLf)

        End Get
    End Property
    '
    ' D39    D40
    '
    Public Function GetTemp(ByVal t As Byte) As String

        ' Reads the byte as two's complement: 250 gives 250 - 256 = -6, and 100 stays 100.
        Dim Tout As Double
        If t >= 128 Then
            Tout = t - 256
        Else
            Tout = t
        End If

        Return Format(Tout, "#0")

    End Function

    ''' <summary>
    ''' Maps 0 to "1" and any other value to "0".
    ''' </summary>
    Private Function FInv(ByRef f As Integer) As String
        Select Case f
            Case 0
                Return "1"
            Case Else
                Return "0"
        End Select
    End Function

    Private Function TextJoin(ByVal d() As Byte) As String
        'Joining byte with ASCII code
        TextJoin = ""
        ' Each byte becomes one character via Chr, in order.
        For Each a As Byte In d
            TextJoin = TextJoin & Chr(a)
        Next
    End Function

    Private Sub AppearDisp()
    End Sub
    Private Sub DesAppearDisp()
    End Sub

    ''' <summary>
    ''' DefPort calls this on every connect, so the Form2 index and address fields go back to these
    ''' defaults.
    ''' </summary>
    Public Sub InitIndex()

        Form2.BucAdd0.Text = "01"
        Form2.BucAdd1.Text = "01"
        Form2.IdAtt.Text = "01"
        Form2.IdPM.Text = "Forward"
        Form2.IdPS.Text = "01"
        Form2.IdTemp.Text = "01"
        Form2.IdBsel.Text = "Universal"
        Form2.IdRef.Text = "Internal"
    End Sub

    Private Function CHex2Byte(ByVal strCom As String, Optional ByVal Id As Boolean = True)

        'Conbert string to /sequence
        Dim Cd As Byte = 0 ' Re-Send Mode Commnad if "AA"
        Dim cm() As String
        Dim i As Integer
        Dim bCmd() As Byte

        cm = Split(strCom, " ")
        ' With Cd = 0, the upper bound cm.Length leaves one slot after the tokens for the
        ' checksum. "01 02 03 04 05 06" gives 7 bytes, the last being 21.
        ReDim bCmd(cm.Length + Cd) '
        i = 0
        For Each chCmd As String In cm

            ' Each token must be valid hex that fits in a byte, or Convert.ToInt32 or the Byte
            ' assignment throws.
            bCmd(i) = Convert.ToInt32(chCmd, 16)
            i = i + 1
        Next
        'Check CheckSum
        bCmd(i) = Cs(cm)
        If Id = True Then

        End If
        CHex2Byte = bCmd
    End Function
    Private Function Cs(ByVal d() As String)
        'Calclation SUM
        Cs = 0
        On Error GoTo err

        ' Only the first six tokens are summed. With fewer than six, the index error jumps to Err
        ' and the partial sum is reduced.
        For i = 0 To 5
            Cs = Cs + Convert.ToInt32(d(i), 16)
        Next

Err:
        ' Reduces the sum modulo 256: 500 - 256 * Fix(500 / 256) = 244.
        Cs = Cs - 256 * Fix(Cs / 256)
    End Function

    Private Function Csf(ByVal d() As Byte)
        'Calclation SUM
        Csf = 0
        On Error GoTo err

        ' Sums reply bytes 0-5 the same way. DecResp compares the result with the last reply byte.
        For i = 0 To 5
            Csf = Csf + d(i)
        Next

Err:
        Csf = Csf - 256 * Fix(Csf / 256)
    End Function

    Private Function DecPowClass(ByRef cls As Byte)

        ' Takes the high nibble of status byte 4. Codes 0 and 13 to 15 all read "None".
        Select Case cls
            Case 0
                Return "None"
            Case 1
                Return "2W"
            Case 2
                Return "4W"
            Case 3
                Return "5W"
            Case 4
                Return "8W"
            Case 5
                Return "10W"
            Case 6
                Return "16W"
            Case 7
                Return "20W"
            Case 8
                Return "25W"
            Case 9
                Return "40W"
            Case 10
                Return "60W"
            Case 11
                Return "80W"
            Case 12
                Return "100W"
            Case 13
                Return "None"
            Case 14
                Return "None"
            Case 15
                Return "None"
            Case Else
                Return "None"
        End Select

    End Function

    ''' <summary>
    ''' Turns a small number into two digits: 5 becomes Mid("105", 2) = "05". Callers pass nibbles 0
    ''' to 15.
    ''' </summary>
    Public Function Cid(ByVal Id As Byte) As String
        'Calclation ID No
        Cid = Mid(100 + Id, 2)
    End Function

    ''' <summary>
    ''' id chooses the label pair for a flag. Zero gives the first label in black and nonzero the
    ''' second in red. Case 2 has a third state for flags above 1. Case 3 leaves the colour
    ''' unchanged.
    ''' </summary>
    Public Function DecAlarm(ByVal flg As Byte, ByRef objText As Object, Optional ByVal id As Integer = 0) As String

        Select Case id
            Case 0
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "Normal"
                Else
                    objText.ForeColor = Color.Red
                    Return "Fail"
                End If

            Case 1
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "Normal"
                Else
                    objText.ForeColor = Color.Red
                    Return "OutOfRange"
                End If
            Case 2
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "Normal"
                ElseIf flg = 1 Then
                    objText.ForeColor = Color.Red
                    Return "UnderLimit"
                Else
                    objText.ForeColor = Color.Red
                    Return "OverLimit"
                End If
            Case 3
                If flg = 0 Then
                    Return "Forward"
                Else
                    Return "Reverse"
                End If
            Case 4
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "Mute On"
                Else
                    objText.ForeColor = Color.Red
                    Return "Mute Off"
                End If
            Case 5
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "Normal"
                Else
                    objText.ForeColor = Color.Red
                    Return "OverLimit"

                End If
            Case 6
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "STOP"
                Else
                    objText.ForeColor = Color.Red
                    Return "Operating"

                End If
            Case 7
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "Normal"
                Else
                    objText.ForeColor = Color.Red
                    Return "Unlock"

                End If
            Case Else
                If flg = 0 Then
                    objText.ForeColor = Color.Black
                    Return "Normal"
                Else
                    objText.ForeColor = Color.Red
                    Return "Error"
                End If
        End Select

    End Function

    Public Sub WriteLog(ByVal strLog As String)
        ' Appends to Status.csv on the desktop, creating it if absent.
        System.IO.File.AppendAllText(SpecialDirectories.Desktop & "\Status.csv", strLog)
    End Sub
    Public Sub StartLog()
        ' The eleven header columns line up with the eleven fields DecResp logs. Each call appends
        ' another header line.
        Dim tmp As String = "Addr,Power,Tsens,Talarm,LoStat,Chksum,MuteCtr,PowCls,SVer,Date,Time" & vbCrLf
        System.IO.File.AppendAllText(SpecialDirectories.Desktop & "\Status.csv", tmp)
    End Sub
End Module
