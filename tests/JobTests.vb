Imports Microsoft.VisualBasic.FileIO

' One test a job, against the BUC stand-in that tests/run.sh starts with
' --temp -10 --volts 20.5 --fan 3000001 (address 1, transmit off, attenuation 0).
Public Class JobTests
    Private ReadOnly Port As String = Environment.GetEnvironmentVariable("BUC_PORT")

    <Fact>
    Public Sub ConnectOpensForm2WithTheCommandButtons()
        OnUi(Sub()
                 ' A port that cannot be opened must leave Form2 closed and Form1 on screen.
                 Assert.False(Connect("/tmp/no-such-port"))
                 Assert.True(F1.Visible)
             End Sub)
        Job(Port, Sub()
                      Assert.False(F1.Visible)
                      Assert.Contains("Rev.", F2.Text)
                      Assert.Equal("Get Status", F2.Button1.Text)
                      Assert.Equal("Transmit On", F2.Button2.Text)
                      Assert.Equal("Transmit Off", F2.Button18.Text)
                      Assert.Equal("Get Address", F2.Button13.Text)
                      ' Button7 is expected to stay hidden, while Button1 onwards carry the
                      ' CBTitle texts.
                      Assert.False(F2.Button7.Visible)
                      Dim first As SerialPort = F2.SerialPort1
                      Assert.True(Connect(Port))
                      ' Connecting again while Form2 is open must close the port object opened the
                      ' first time.
                      Assert.False(first.IsOpen)
                  End Sub)
    End Sub

    <Fact>
    Public Sub GetStatusShowsTheUnitState()
        Job(Port, Sub()
                      F2.Button1.PerformClick()
                      ' The sent text shows only the address and command bytes: no leading zeros
                      ' and no checksum.
                      Assert.Equal("01 10 00 00 00 00", F2.TextBoxSnd.Text)
                      Assert.Equal({"01", "0", "-10", "Normal", "Normal", "Normal", "Mute On", "40W", "1"},
                                   {F2.Dat01.Text, F2.Dat02.Text, F2.Dat03.Text, F2.Dat04.Text, F2.Dat05.Text,
                                    F2.Dat06.Text, F2.Dat07.Text, F2.Dat08.Text, F2.Dat09.Text})
                      Assert.Equal("Transmit Off", F2.SwLabel.Text)
                      ' The reply text begins with the reply's address byte, 10h for address 1.
                      Assert.StartsWith("10" & vbCrLf, F2.TextBoxResp.Text)
                      Assert.DoesNotContain("Check SUM Error", F2.TextBoxResp.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub TransmitOnAndOffAgreeWithTheNextStatus()
        Job(Port, Sub()
                      F2.Button2.PerformClick()
                      Assert.Equal("Transmit On", F2.SwLabel.Text)
                      F2.Button1.PerformClick()
                      Assert.Equal({"Transmit On", "46", "Mute Off"}, {F2.SwLabel.Text, F2.Dat02.Text, F2.Dat07.Text})
                      Assert.Equal(Color.Red, F2.SwLabel.ForeColor)
                      F2.Button18.PerformClick()
                      Assert.Equal("Transmit Off", F2.SwLabel.Text)
                      F2.Button1.PerformClick()
                      Assert.Equal({"Transmit Off", "0"}, {F2.SwLabel.Text, F2.Dat02.Text})
                  End Sub)
    End Sub

    <Fact>
    Public Sub SetAddressThenGetAddressAndStatusAtTheNewAddress()
        Job(Port, Sub()
                      ' Index 11 selects address 12 (index 0 selects 01), and the frame still goes
                      ' to 01, the address the unit has now.
                      F2.BucAdd1.SelectedIndex = 11
                      F2.Button3.PerformClick()
                      Assert.Equal("01 12 12 00 00 00", F2.TextBoxSnd.Text)
                      F2.Button13.PerformClick()
                      Assert.Equal("12", F2.BucAdd2.Text)
                      F2.Button1.PerformClick()
                      Assert.Equal("", F2.TextBoxResp.Text)
                      F2.BucAdd0.SelectedIndex = 11
                      F2.Button1.PerformClick()
                      Assert.Equal("12", F2.Dat01.Text)
                      F2.BucAdd1.SelectedIndex = 0
                      F2.Button3.PerformClick()
                      Assert.Equal("01", F2.Dat01.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub SetAttThenGetAttAndTheOutputPowerFalls()
        Job(Port, Sub()
                      ' Dec10 turns 12.5 into 125 and then into the tokens 01 02 05, with the 01
                      ' after 14 filling the "??" byte.
                      F2.dtAtt.Text = "12.5"
                      F2.Button5.PerformClick()
                      Assert.Equal("01 14 01 01 02 05", F2.TextBoxSnd.Text)
                      F2.dtAtt.Text = ""
                      F2.Button6.PerformClick()
                      Assert.Equal("12.5", F2.dtAtt.Text)
                      F2.Button2.PerformClick()
                      F2.Button1.PerformClick()
                      Assert.Equal("33.5", F2.Dat02.Text)
                      F2.Button18.PerformClick()
                      F2.dtAtt.Text = ""
                      F2.Button5.PerformClick()
                      Assert.Equal("01 14 01 00 00 00", F2.TextBoxSnd.Text)
                      F2.Button6.PerformClick()
                      Assert.Equal("0", F2.dtAtt.Text)
                      F2.dtAtt.Text = "abc"
                      ' Text that is not a number gives one message box and sends nothing, so the
                      ' sent text still shows the earlier Get Att.
                      Assert.Equal(1, Boxes(AddressOf F2.Button5.PerformClick))
                      Assert.Equal("01 15 01 00 00 00", F2.TextBoxSnd.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub FanSupplyAndTxAlarmShowTheUnitReadings()
        Job(Port, Sub()
                      F2.Button8.PerformClick()
                      Assert.Equal({"Normal", "OverLimit", "STOP", "3000001"},
                                   {F2.almFan.Text, F2.almFanLife.Text, F2.FanStatus.Text, F2.dtFanlife.Text})
                      F2.Button9.PerformClick()
                      ' 20.5 V is stored as 2050, below 2200, so the supply reads UnderLimit in
                      ' red, and 0802h = 2050 hundredths is shown back as 20.5.
                      Assert.Equal({"UnderLimit", "20.5"}, {F2.almPS.Text, F2.dtPS.Text})
                      Assert.Equal(Color.Red, F2.almPS.ForeColor)
                      F2.Button12.PerformClick()
                      ' The Tx alarm byte is 24h: bit 2 from the supply alarm gives Talm02 Fail,
                      ' and bit 5 from fan life gives Talm05 OutOfRange.
                      Assert.Equal({"Normal", "Fail", "Normal", "OutOfRange", "Normal"},
                                   {F2.Talm00.Text, F2.Talm02.Text, F2.Talm04.Text, F2.Talm05.Text, F2.Talm15.Text})
                  End Sub)
    End Sub

    <Fact>
    Public Sub RepeatSendsOnTheTimerAndLogsEachReply()
        Dim log As String = SpecialDirectories.Desktop & "/Status.csv"
        ' The log is deleted first so that only rows from this run are counted.
        IO.File.Delete(log)
        Job(Port, Sub()
                      F2.Rpt.Checked = True
                      F2.Intvl.Text = "0"
                      F2.Button1.PerformClick()
                      ' An interval of 0 is expected to give a 1000 ms timer.
                      Assert.Equal(1000, F2.Timer1.Interval)
                      Pump(2600)
                      F2.Rpt.Checked = False
                      ' Pumping after unchecking lets any pending tick run, so the test can check
                      ' that the timer has stopped.
                      Pump(1200)
                      Assert.False(F2.Timer1.Enabled)
                  End Sub)
        Dim lines() As String = IO.File.ReadAllLines(log)
        Dim header As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("Addr,Power"))
        ' The first click plus ticks over about 2.6 s gives 2 to 4 rows, and the range allows for
        ' timing jitter.
        Assert.InRange(lines.Length - header - 1, 2, 4)
        Assert.All(lines.Skip(header), Sub(l) Assert.Equal(11, l.Split(","c).Length))
        Assert.All(lines.Skip(header + 1), Sub(l) Assert.StartsWith("01,0,-10,Normal,Normal,Normal,Mute On,40W,1,", l))
    End Sub

    <Fact>
    Public Sub ExitClosesThePortAndShowsForm1()
        ' Job leaves through Button99 (Exit), so the second block checks the state that Exit
        ' leaves behind.
        Job(Port, Sub() Assert.True(F2.SerialPort1.IsOpen))
        OnUi(Sub()
                 Assert.False(F2.SerialPort1.IsOpen)
                 Assert.False(F2.Visible)
                 Assert.True(F1.Visible)
             End Sub)
    End Sub
End Class
