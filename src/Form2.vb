''' <summary>
''' Builds text commands from the templates in Cmnd and sends them through SendCom, showing each
''' sent command in TextBoxSnd and clearing TextBoxResp. At load, Entry labels and shows buttons
''' from pf.CBTitle, and if there are no titles control returns to Form1. Each send handler fills
''' any "??" placeholder from a combo box or a fixed value and prefixes the two-digit address held
''' in the shared BucAdd. It then disables every button through SleepButton before calling SendCom,
''' and closes SerialPort1 when SendCom returns False. WakeButton re-enables the buttons, and Timer1
''' resends Cmnd(0) through RepeatCmnd while Repeat is checked.
''' </summary>
Public Class Form2
    Private pf As New Class1
    Private lp As Integer
    ''' <summary>
    ''' Holds the command templates. Button n uses Cmnd(n-1), except Button18, which reuses Cmnd(1)
    ''' with a different fill value.
    ''' </summary>
    Public Cmnd() As String
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Cmnd = pf.Cmnd
        ' Both names now refer to one array, so a change made through either is seen by the other.
        sysCmnd = Cmnd

        ' The title includes only the first five characters of ProductVersion.
        Me.Text = "TelbeNix,Co.Ltd Microwave Component Division" & Space(3) & "Rev." & Strings.Left(Me.ProductVersion, 5)

        ' Entry returns how many titles it read. Zero means there is nothing to offer, so the form
        ' gives way to Form1 and closes itself.
        If Entry(pf.CBTitle) = 0 Then
            Form1.Select()
            Form1.Show()
            Me.Close()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Form1 is shown again only when MyDisCon is set, which is the same condition Button99 uses
    ''' before hiding this form.
    ''' </summary>
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '/*** Enable Focus to Form1 ***/
        If MyDisCon Then
            Form1.Select()
            Form1.Show()
        Else
        End If
    End Sub
    Private Sub Form2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Repeat pauses while Exit hides the form and goes on when a connect shows it again.
        Timer1.Enabled = Visible And Rpt.Checked
    End Sub
    ''' <summary>
    ''' Clearing both boxes on focus keeps an earlier exchange from being read as the result of the
    ''' next command.
    ''' </summary>
    Private Sub Form2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        TextBoxSnd.Text = ""
        TextBoxResp.Text = ""
    End Sub
    ''' <summary>
    ''' Called from Timer1_Tick. It sends as Button1 does, but it does not touch the timer or call
    ''' StartLog. Because it reads BucAdd on every tick, changing the address during a repeat
    ''' changes where later commands go.
    ''' </summary>
    Private Sub RepeatCmnd()
        Dim sd As String = Cmnd(0)
        ' Adding 100 gives a one-digit address a leading zero: 7 becomes 107, and Mid keeps "07".
        ' Only the last two digits survive, so an address of 100 yields "00".
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""


        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Returns milliseconds for Timer1. Seconds are clamped to 1..3600, so "0" gives 1000 and
    ''' "5000" gives 3600000. Because strIntvl is ByRef, a non-numeric Intvl.Text is written back as
    ''' "1".
    ''' </summary>
    Private Function CorrectIntvl(ByRef strIntvl As String) As Integer
        '/*** Checks what is in Intvl textbox and assigns anything outside of min and max range to min or max range ***/
        On Error Resume Next
        '/*** Convert value in Interval textbox to integer to change to milliseconds ***/
        Dim sec As Integer
        ' Under On Error Resume Next a failed CInt sets Err.Number instead of throwing. CInt
        ' rounds halves to even, so "2.5" gives 2 seconds and "90.6" gives 91, which is 91000 ms.
        sec = CInt(strIntvl)
        If Err.Number = 0 Then
            If sec <= 1 Then
                sec = 1
            Else
            End If
            If sec >= 3600 Then 'Upper range input is one hour, greater values are set to one hour
                sec = 3600
            Else
            End If
            CorrectIntvl = sec * 1000
        Else
            MsgBox("Correct interval value(sec) from 1 to 3600")
            strIntvl = "1"
            Return 1000
        End If
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sd As String = Cmnd(0)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""

        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
        '/*** If repeat checked start timer ***/
        If Rpt.Checked Then
            ' The interval is read only here. Editing Intvl while repeating has no effect until
            ' Button1 is pressed again.
            Timer1.Interval = CorrectIntvl(Intvl.Text)
            Timer1.Enabled = True
            StartLog()
        Else
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sd As String = Cmnd(1)
        ' Button2 and Button18 share the Cmnd(1) template. "01" fills it for on and "00" for off.
        sd = Replace(Cmnd(1), "??", "01")
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""

        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
            ' SwLabel changes only after SendCom reports success, so a failed send leaves the
            ' previous state shown.
            SwLabel.Visible = True
            SwLabel.Text = "Transmit On"
            SwLabel.ForeColor = Color.Red
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sd As String = Cmnd(2)
        ' The placeholder takes the text of BucAdd1's selection, which is separate from the
        ' BucAdd0 address used as the prefix.
        sd = Replace(Cmnd(2), "??", BucAdd1.SelectedItem)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""

        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim txt As String
        txt = "This command is not applicable"
        ' Whichever answer is chosen, the handler ends without sending anything.
        Dim mresult As MsgBoxResult = MsgBox(txt, MsgBoxStyle.OkCancel)
        If mresult = vbCancel Then
            Exit Sub
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim sd As String = Cmnd(4)
        ' An empty box sends zero in all three fields and writes "0.0" back, so the box matches
        ' what was sent. The GoTo skips validation and conversion.
        If dtAtt.TextLength = 0 Then 'Check that a value exists
            dtAtt.Text = "0.0"
            sd = Replace(Cmnd(4), "??????", "00 00 00")
            GoTo SendOrder
        End If

        ' Accepts 0 to 31.5 in steps of 0.5. 12.5 passes, while 12.3, 32 and text that is not a
        ' number are rejected. Half steps are exact in Single, so the Mod test is not upset by
        ' rounding.
        If Not IsNumeric(dtAtt.Text) OrElse (CSng(dtAtt.Text) > 31.5 Or CSng(dtAtt.Text) < 0) Then
            MsgBox("Specified value is out of range")
            Exit Sub
        End If
        If Not (CSng(dtAtt.Text) Mod 0.5 = 0) Then
            MsgBox("Specified value is out of range")
            Exit Sub
        End If
        ' The result of Dec10 is used late-bound. Its first three elements are joined with spaces
        ' to fill the six-character placeholder.
        Dim attval As Object
        attval = pf.Dec10(CSng(dtAtt.Text))
        sd = Replace(Cmnd(4), "??????", attval(0) & " " & attval(1) & " " & attval(2))
SendOrder:
        ' This must run after the six-? replacement. Replacing "??" first would turn "??????" into
        ' three copies of the selected id.
        sd = Replace(sd, "??", IdAtt.SelectedItem)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""

        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim sd As String = Cmnd(5)
        sd = Replace(sd, "??", IdAtt.SelectedItem)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""


        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim sd As String = Cmnd(6)
        'These statements prompt user to verify transmitting the above command
        Dim txt As String
        txt = "This command is valid only if you execute in the next step of Get Fan Status. Do you continue?"
        ' Cancel returns before the command is shown or sent.
        Dim mresult As MsgBoxResult = MsgBox(txt, MsgBoxStyle.OkCancel)
        If mresult = vbCancel Then
            Exit Sub
        End If
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""


        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim sd As String = Cmnd(7)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""

        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim sd As String = Cmnd(8)
        sd = Replace(sd, "??", IdPS.SelectedItem)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        TextBoxSnd.Text = sd

        TextBoxResp.Text = ""
        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim sd As String = Cmnd(9)
        sd = Replace(sd, "??", IdTemp.SelectedItem)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        TextBoxSnd.Text = sd

        TextBoxResp.Text = ""

        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim sd As String = Cmnd(10)
        ' Unlike Button9 and Button10, this fills the placeholder with the position of the
        ' selection rather than its text. The third entry (index 2) becomes "02".
        sd = Replace(sd, "??", Fmt(IdPM.SelectedIndex))
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""
        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim sd As String = Cmnd(11)
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""


        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim sd As String = Cmnd(12)
        ' A fixed "AA" prefix replaces the BucAdd address, so the address selector has no effect
        ' on this command.
        sd = "AA " & sd
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""


        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim txt As String
        txt = "This command is not applicable"
        Dim mresult As MsgBoxResult = MsgBox(txt, MsgBoxStyle.OkCancel)
        If mresult = vbCancel Then
            Exit Sub
        End If
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim sd As String = Cmnd(14)
        sd = Replace(sd, "??", Fmt(IdBsel.SelectedIndex))
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""


        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim txt As String
        txt = "This command is not applicable"
        Dim mresult As MsgBoxResult = MsgBox(txt, MsgBoxStyle.OkCancel)
        If mresult = vbCancel Then
            Exit Sub
        End If
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim sd As String = Cmnd(16)
        sd = Replace(sd, "??", Fmt(IdRef.SelectedIndex))
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd

        TextBoxResp.Text = ""
        SleepButton()
        If Not SendCom(sd, True) Then SerialPort1.Close()

    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim sd As String = Cmnd(1)
        sd = Replace(Cmnd(1), "??", "00")
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd

        TextBoxResp.Text = ""


        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
            SwLabel.Visible = True
            SwLabel.Text = "Transmit Off"
            SwLabel.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' The form is only hidden, not closed, so Cmnd and the control values survive. VisibleChanged
    ''' pauses Timer1 while the form is hidden.
    ''' </summary>
    Private Sub Button99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button99.Click
        If MyDisCon Then
            Hide()
            Form1.Show()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Maps each byte to one character with Chr and concatenates the characters. For an empty array
    ''' UBound is -1, the loop does not run, and the result is "". Bytes from 128 to 255 map through
    ''' the system ANSI code page.
    ''' </summary>
    Private Function Cary(ByVal d() As Byte) As String
        Dim c As String = ""
        Dim k As Integer
        For k = 0 To UBound(d, 1)
            c = c & Chr(d(k))
        Next
        Cary = c
    End Function
    ''' <summary>
    ''' Unchecking Repeat does not stop the timer at once. The next tick disables it but still sends
    ''' one more command.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Rpt.Checked = False Then
            Timer1.Enabled = False
        Else
        End If
        RepeatCmnd()
    End Sub
    ''' <summary>
    ''' Greys out and disables all eighteen buttons. Every send handler calls it just before
    ''' SendCom, and the buttons stay disabled until WakeButton runs.
    ''' </summary>
    Public Sub SleepButton()

        Dim Buttons() As Button
        '/*** Name of all buttons ***/
        Buttons = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13, Button14, Button15, Button16, Button17, Button18}
        For Each b As Button In Buttons
            With b

                .BackColor = Color.LightGray
                .Enabled = False
            End With
        Next
    End Sub
    ''' <summary>
    ''' Position j matches the Cmnd index, so it restores the two colours Entry assigns and also
    ''' covers index 17. Indices 3, 13 and 15 keep the LightGray that SleepButton set, which is also
    ''' what Entry gave them.
    ''' </summary>
    Public Sub WakeButton()
        Dim j As Integer = 0
        Dim Buttons() As Button
        '/*** Name of all buttons ***/
        Buttons = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13, Button14, Button15, Button16, Button17, Button18}
        For Each b As Button In Buttons
            With b

                .Enabled = True

                ' Buttons that Entry left hidden are enabled here too, but they stay invisible.
                Select Case j
                    Case 0, 5, 7 To 8, 11 To 12, 17
                        .BackColor = Color.GreenYellow  'Original

                    Case 1 To 2, 4
                        .BackColor = Color.Orange       'Edited command buttons color
                End Select
                j += 1
            End With
        Next
    End Sub

    ''' <summary>
    ''' Keeps the last two digits of 100 + s: 3 gives "03". A SelectedIndex of -1, meaning nothing
    ''' is selected, gives "99".
    ''' </summary>
    Private Function Fmt(ByRef s As Integer) As String
        '/*** format s ***/
        Dim t As String
        t = CStr(100 + s)
        t = Mid(t, 2, 2)
        Return t
    End Function
    ''' <summary>
    ''' Hides every button first, then shows only those whose position falls in one of the cases,
    ''' with the title at the same position. Titles at positions 6, 9, 10, 14 and 16, or at 18 and
    ''' beyond, leave their buttons hidden. The count returned includes those titles anyway.
    ''' </summary>
    Public Function Entry(ByVal d() As String) As Integer
        Dim j As Integer
        Dim s As String
        Dim Buttons() As Button
        '/*** Name of all buttons ***/
        Buttons = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13, Button14, Button15, Button16, Button17, Button18}
        For Each b As Button In Buttons
            With b
                .Visible = False
                .BackColor = Color.GreenYellow 'Original

            End With
        Next
        '/*** put appropriate commands text in correct buttons ***/
        For Each s In d
            Select Case j
                Case 0, 5, 7 To 8, 11 To 12
                    Buttons(j).Visible = True
                    Buttons(j).Text = s
                Case 1 To 2, 4
                    Buttons(j).Visible = True
                    Buttons(j).Text = s
                    Buttons(j).BackColor = Color.Orange 'Edited command buttons color

                ' Buttons 4, 14 and 16 are shown in grey, and their handlers only report that the
                ' command is not applicable.
                Case 3, 13, 15
                    Buttons(j).Visible = True
                    Buttons(j).Text = s
                    Buttons(j).BackColor = Color.LightGray
            End Select


            j += 1
        Next
        '/*** TXON/OFF CMND index = 17, TXON CMND index = 1 ***/
        Buttons(17).Visible = True
        Buttons(17).Text = Buttons(1).Text & " Off"
        Buttons(1).Text = Buttons(1).Text & " On"
        Return j
    End Function

    ''' <summary>
    ''' Sends the on or off command on every change of Checked, including a change made in code.
    ''' Unlike Button2 and Button18, it does not update SwLabel.
    ''' </summary>
    Private Sub TxSw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxSw.CheckedChanged
        Dim sd As String
        If TxSw.Checked Then
            TxSw.Text = "Transmit ON"
        End If
        If Not TxSw.Checked Then
            TxSw.Text = "Transmit OFF"
        End If
        If TxSw.Checked Then
            sd = Replace(Cmnd(1), "??", "01")
        Else
            sd = Replace(Cmnd(1), "??", "00")
        End If
        sd = Mid((100 + BucAdd), 2, 2) & " " & sd
        '/*** put command in textbox ***/
        TextBoxSnd.Text = sd
        TextBoxResp.Text = ""


        ' This follows the same send sequence as the buttons, so toggling the switch also disables
        ' every button.
        SleepButton()
        If SendCom(sd, True) = False Then
            SerialPort1.Close()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Only shows or hides the interval controls. Button1 starts the timer, and Timer1_Tick stops
    ''' it.
    ''' </summary>
    Private Sub Rpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rpt.CheckedChanged
        '/*** generate event for repeat button ***/
        If Rpt.Checked Then
            Intvl.Visible = True
            Label14.Visible = True
        Else
            Intvl.Visible = False
            Label14.Visible = False
        End If

    End Sub

    Private Sub Intvl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intvl.TextChanged
    End Sub
    ''' <summary>
    ''' The displayed text of the selection becomes the address prefix for every command except
    ''' Button13's.
    ''' </summary>
    Private Sub BucAdd0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BucAdd0.SelectedIndexChanged
        '/*** Generate Bucadress event ***/
        BucAdd = BucAdd0.GetItemText(BucAdd0.SelectedItem)
    End Sub
End Class
