Public Class Form1
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '/*** List the serial ports; another name can be typed in ***/
        ComboBox1.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        '/*** RS-485 mode when checked, RS-232 mode otherwise ***/
        IFmode = CheckBox1.Checked
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MyCon Then
            Hide()
            Form2.Show()
        Else
        End If
    End Sub
End Class
