Imports System.Threading.Tasks

' The rules the jobs rest on, with the test holding the device end of its own socat pty pair
' and answering with the bytes it needs.
Public Class DeviceEndTests
    Implements IDisposable
    ''' <summary>
    ''' Each test gets its own random folder for the two socat link names, so parallel or leftover
    ''' runs cannot share a pty pair.
    ''' </summary>
    Private ReadOnly Dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly Socat As Process
    Private ReadOnly Device As SerialPort

    Public Sub New()
        IO.Directory.CreateDirectory(Dir)
        ' socat joins two pseudo-terminals: bytes written to A come out of B and the other way
        ' round, and raw,echo=0 passes them unchanged without echoing them back to the sender.
        Socat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0}/A pty,raw,echo=0,link={0}/B", Dir)) With {.UseShellExecute = False})
        ' socat makes the links after the process has started, so B is polled every 50 ms before
        ' it is opened.
        While Not IO.File.Exists(Dir & "/B")
            Thread.Sleep(50)
        End While
        Device = New SerialPort(Dir & "/B", 9600)
        ' Any ReadByte in Answer that waits more than 3 s throws a TimeoutException, which the
        ' test then sees through Task.Result.
        Device.ReadTimeout = 3000
        Device.Open()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test, so every test starts with a fresh pty pair and socat
    ''' process.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Device.Close()
        Socat.Kill()
        IO.Directory.Delete(Dir, True)
    End Sub

    ' A reply frame: the six bytes and their checksum.
    Private Shared Function Frame(ParamArray b() As Byte) As Byte()
        Return b.Concat({CByte(b.Sum(Function(x) CInt(x)) Mod 256)}).ToArray()
    End Function

    ' Reads the count bytes the program sends, then writes the reply (if any).
    Private Function Answer(ByVal count As Integer, ByVal reply() As Byte) As Task(Of Byte())
        ' The read runs on a pool thread and must be started before the click, because the click
        ' waits on the UI thread for the reply this task writes.
        Return Task.Run(Function()
                            Dim got(count - 1) As Byte
                            For i As Integer = 0 To count - 1
                                got(i) = CByte(Device.ReadByte())
                            Next
                            ' With Nothing, the bytes are still read, but the program's wait for a
                            ' reply goes unanswered.
                            If reply IsNot Nothing Then Device.Write(reply, 0, reply.Length)
                            Return got
                        End Function)
    End Function

    <Fact>
    Public Sub ChecksumVerdictOnTheReply()
        Job(Dir & "/A", Sub()
                            ' Nine bytes are expected in RS-232 mode: two leading 00, then address
                            ' 01, command 10, four 00 and the checksum 01+10=11.
                            Dim sent As Task(Of Byte()) = Answer(9, Frame(&H10, 0, 0, 0, 0, 0))
                            F2.Button1.PerformClick()
                            Assert.Equal(New Byte() {0, 0, 1, &H10, 0, 0, 0, 0, &H11}, sent.Result)
                            Assert.DoesNotContain("Check SUM Error", F2.TextBoxResp.Text)
                            ' The bytes sum to 10 but the checksum byte says 11, so the program
                            ' must append the error line.
                            Answer(9, {&H10, 0, 0, 0, 0, 0, &H11})
                            F2.Button1.PerformClick()
                            Assert.EndsWith(vbCrLf & "Check SUM Error", F2.TextBoxResp.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub AReplyThatNeverComesWakesTheButtonsAndClosesThePort()
        Job(Dir & "/A", Sub()
                            ' The frame is read but never answered; the program is expected to
                            ' show no response, close its port and re-enable Button2 in orange.
                            Dim sent As Task(Of Byte()) = Answer(9, Nothing)
                            F2.Button1.PerformClick()
                            Assert.Equal(9, sent.Result.Length)
                            Assert.Equal("", F2.TextBoxResp.Text)
                            Assert.False(F2.SerialPort1.IsOpen)
                            Assert.True(F2.Button2.Enabled)
                            Assert.Equal(Color.Orange, F2.Button2.BackColor)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Rs485SendsTheFrameWithoutLeadingZeros()
        Job(Dir & "/A", Sub()
                            ' With RS-485 only the 7-byte frame is sent. Reply byte &H10 shows as
                            ' address 01, &H19 as temperature 25, and class byte &H10 as 40W.
                            Dim sent As Task(Of Byte()) = Answer(7, Frame(&H10, 0, 0, &H19, &H90, &H10))
                            F2.Button1.PerformClick()
                            Assert.Equal(New Byte() {1, &H10, 0, 0, 0, 0, &H11}, sent.Result)
                            Assert.Equal({"01", "25", "40W"}, {F2.Dat01.Text, F2.Dat03.Text, F2.Dat08.Text})
                        End Sub, rs485:=True)
    End Sub

    <Fact>
    Public Sub StatusDecodingOfPowerTemperatureClassAndAlarms()
        Job(Dir & "/A", Sub()
                            ' &H20 gives address 02. Power 012Ch = 300 hundredths gives "3", and
                            ' &H80 read as a signed byte gives -128. Alarm byte &HCF gives the
                            ' Fail, Unlock, Error, Mute Off and Transmit On texts, and &H30 gives
                            ' class 3, 100W.
                            Answer(9, Frame(&H20, &H1, &H2C, &H80, &HCF, &H30))
                            F2.Button1.PerformClick()
                            Assert.Equal({"02", "3", "-128", "Fail", "Unlock", "Error", "Mute Off", "100W", "3", "Transmit On"},
                                         {F2.Dat01.Text, F2.Dat02.Text, F2.Dat03.Text, F2.Dat04.Text, F2.Dat05.Text,
                                          F2.Dat06.Text, F2.Dat07.Text, F2.Dat08.Text, F2.Dat09.Text, F2.SwLabel.Text})
                            Assert.Equal(Color.Red, F2.Dat06.ForeColor)
                            ' FFFFh = 65535 hundredths gives 655.35, &H7F gives 127, &HD0 clears
                            ' the alarms and class 0 gives None. Dat06 must turn back to black, so
                            ' its colour is set on each reply.
                            Answer(9, Frame(&H10, &HFF, &HFF, &H7F, &HD0, 0))
                            F2.Button1.PerformClick()
                            Assert.Equal({"655.35", "127", "Normal", "Normal", "None", "Transmit Off"},
                                         {F2.Dat02.Text, F2.Dat03.Text, F2.Dat04.Text, F2.Dat06.Text, F2.Dat08.Text, F2.SwLabel.Text})
                            Assert.Equal(Color.Black, F2.Dat06.ForeColor)
                            ' Get Att receives attenuation bytes 00, AA, 00, and a units byte of
                            ' 170 is expected to display as 0.
                            Answer(9, Frame(&H10, 1, 0, 170, 0, 0))
                            F2.Button6.PerformClick()
                            Assert.Equal("0", F2.dtAtt.Text)
                        End Sub)
    End Sub
End Class
