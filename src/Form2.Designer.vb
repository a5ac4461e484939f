<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TextBoxSnd = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button99 = New System.Windows.Forms.Button
        Me.TextBoxResp = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BucAdd1 = New System.Windows.Forms.ComboBox
        Me.TxSw = New System.Windows.Forms.CheckBox
        Me.dtFreq = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtAtt = New System.Windows.Forms.TextBox
        Me.Dat01 = New System.Windows.Forms.TextBox
        Me.Dat02 = New System.Windows.Forms.TextBox
        Me.Dat03 = New System.Windows.Forms.TextBox
        Me.Dat04 = New System.Windows.Forms.TextBox
        Me.Dat05 = New System.Windows.Forms.TextBox
        Me.Dat06 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Dat07 = New System.Windows.Forms.TextBox
        Me.Dat08 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Dat09 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Rpt = New System.Windows.Forms.CheckBox
        Me.Intvl = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.almFan = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.BucAdd0 = New System.Windows.Forms.ComboBox
        Me.dtFanlife = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.IdPS = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.almPS = New System.Windows.Forms.TextBox
        Me.dtPS = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.dtTemp = New System.Windows.Forms.TextBox
        Me.almTmp = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.IdTemp = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.dtPM = New System.Windows.Forms.TextBox
        Me.almPM = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.IdPM = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Talm00 = New System.Windows.Forms.TextBox
        Me.Talm01 = New System.Windows.Forms.TextBox
        Me.Talm02 = New System.Windows.Forms.TextBox
        Me.Talm03 = New System.Windows.Forms.TextBox
        Me.Talm04 = New System.Windows.Forms.TextBox
        Me.Talm05 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Talm06 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.BucAdd2 = New System.Windows.Forms.ComboBox
        Me.Talm13 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Talm12 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Talm11 = New System.Windows.Forms.TextBox
        Me.Talm10 = New System.Windows.Forms.TextBox
        Me.Talm09 = New System.Windows.Forms.TextBox
        Me.Talm08 = New System.Windows.Forms.TextBox
        Me.Talm07 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Talm14 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.IdAtt = New System.Windows.Forms.ComboBox
        Me.almFanLife = New System.Windows.Forms.TextBox
        Me.FanStatus = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Talm15 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.SwLabel = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.IdBsel = New System.Windows.Forms.ComboBox
        Me.IdRef = New System.Windows.Forms.ComboBox
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(725, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Received Resp."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(725, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Send Command"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(946, 224)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 46)
        Me.Button10.TabIndex = 19
        Me.Button10.Text = "Command-10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(946, 318)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 52)
        Me.Button11.TabIndex = 20
        Me.Button11.Text = "Command-11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(12, 303)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 47)
        Me.Button12.TabIndex = 21
        Me.Button12.Text = "Command-12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(252, 206)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 50)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = "Command-04"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(354, 110)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 48)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Command-05"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(252, 109)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 50)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = "Command-06"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBoxSnd
        '
        Me.TextBoxSnd.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSnd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxSnd.Location = New System.Drawing.Point(728, 121)
        Me.TextBoxSnd.Multiline = True
        Me.TextBoxSnd.Name = "TextBoxSnd"
        Me.TextBoxSnd.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBoxSnd.Size = New System.Drawing.Size(147, 29)
        Me.TextBoxSnd.TabIndex = 25
        Me.TextBoxSnd.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(497, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 50)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Command-03"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(354, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 50)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Command-02"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button99
        '
        Me.Button99.BackColor = System.Drawing.Color.Red
        Me.Button99.Location = New System.Drawing.Point(770, 467)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(105, 34)
        Me.Button99.TabIndex = 22
        Me.Button99.Text = "EXIT"
        Me.Button99.UseCompatibleTextRendering = True
        Me.Button99.UseVisualStyleBackColor = False
        '
        'TextBoxResp
        '
        Me.TextBoxResp.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxResp.Location = New System.Drawing.Point(728, 203)
        Me.TextBoxResp.Multiline = True
        Me.TextBoxResp.Name = "TextBoxResp"
        Me.TextBoxResp.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxResp.Size = New System.Drawing.Size(147, 147)
        Me.TextBoxResp.TabIndex = 21
        Me.TextBoxResp.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 50)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Command-01"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BucAdd1
        '
        Me.BucAdd1.DropDownHeight = 200
        Me.BucAdd1.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BucAdd1.FormattingEnabled = True
        Me.BucAdd1.IntegralHeight = False
        Me.BucAdd1.ItemHeight = 16
        Me.BucAdd1.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.BucAdd1.Location = New System.Drawing.Point(605, 20)
        Me.BucAdd1.Name = "BucAdd1"
        Me.BucAdd1.Size = New System.Drawing.Size(51, 24)
        Me.BucAdd1.TabIndex = 39
        '
        'TxSw
        '
        Me.TxSw.AutoSize = True
        Me.TxSw.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxSw.Location = New System.Drawing.Point(229, 68)
        Me.TxSw.Name = "TxSw"
        Me.TxSw.Size = New System.Drawing.Size(123, 20)
        Me.TxSw.TabIndex = 40
        Me.TxSw.Text = "Transmit OFF"
        Me.TxSw.UseVisualStyleBackColor = True
        Me.TxSw.Visible = False
        '
        'dtFreq
        '
        Me.dtFreq.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtFreq.Location = New System.Drawing.Point(354, 218)
        Me.dtFreq.Name = "dtFreq"
        Me.dtFreq.Size = New System.Drawing.Size(95, 23)
        Me.dtFreq.TabIndex = 44
        Me.dtFreq.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(435, 241)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "MHz"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(444, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 16)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "dB"
        '
        'dtAtt
        '
        Me.dtAtt.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtAtt.Location = New System.Drawing.Point(361, 162)
        Me.dtAtt.Name = "dtAtt"
        Me.dtAtt.Size = New System.Drawing.Size(77, 23)
        Me.dtAtt.TabIndex = 46
        '
        'Dat01
        '
        Me.Dat01.Location = New System.Drawing.Point(203, 35)
        Me.Dat01.Name = "Dat01"
        Me.Dat01.Size = New System.Drawing.Size(45, 19)
        Me.Dat01.TabIndex = 48
        Me.Dat01.TabStop = False
        Me.Dat01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Dat01.Visible = False
        '
        'Dat02
        '
        Me.Dat02.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dat02.Location = New System.Drawing.Point(114, 70)
        Me.Dat02.Name = "Dat02"
        Me.Dat02.Size = New System.Drawing.Size(70, 23)
        Me.Dat02.TabIndex = 49
        Me.Dat02.TabStop = False
        Me.Dat02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dat03
        '
        Me.Dat03.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dat03.Location = New System.Drawing.Point(114, 97)
        Me.Dat03.Name = "Dat03"
        Me.Dat03.Size = New System.Drawing.Size(70, 23)
        Me.Dat03.TabIndex = 50
        Me.Dat03.TabStop = False
        Me.Dat03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dat04
        '
        Me.Dat04.Location = New System.Drawing.Point(114, 125)
        Me.Dat04.Name = "Dat04"
        Me.Dat04.Size = New System.Drawing.Size(70, 19)
        Me.Dat04.TabIndex = 51
        Me.Dat04.TabStop = False
        Me.Dat04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dat05
        '
        Me.Dat05.Location = New System.Drawing.Point(114, 150)
        Me.Dat05.Name = "Dat05"
        Me.Dat05.Size = New System.Drawing.Size(70, 19)
        Me.Dat05.TabIndex = 52
        Me.Dat05.TabStop = False
        Me.Dat05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dat06
        '
        Me.Dat06.Location = New System.Drawing.Point(114, 175)
        Me.Dat06.Name = "Dat06"
        Me.Dat06.Size = New System.Drawing.Size(70, 19)
        Me.Dat06.TabIndex = 53
        Me.Dat06.TabStop = False
        Me.Dat06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(741, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Target Address"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Output Power"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Temperature"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Temp.Alarm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "LO Status"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 177)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Check Sum"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 205)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Mute Control"
        '
        'Dat07
        '
        Me.Dat07.Location = New System.Drawing.Point(114, 203)
        Me.Dat07.Name = "Dat07"
        Me.Dat07.Size = New System.Drawing.Size(70, 19)
        Me.Dat07.TabIndex = 61
        Me.Dat07.TabStop = False
        Me.Dat07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dat08
        '
        Me.Dat08.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dat08.Location = New System.Drawing.Point(114, 229)
        Me.Dat08.Name = "Dat08"
        Me.Dat08.Size = New System.Drawing.Size(70, 23)
        Me.Dat08.TabIndex = 63
        Me.Dat08.TabStop = False
        Me.Dat08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 231)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Power Class"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 258)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 13)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Firmware Ver."
        '
        'Dat09
        '
        Me.Dat09.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dat09.Location = New System.Drawing.Point(114, 258)
        Me.Dat09.Name = "Dat09"
        Me.Dat09.Size = New System.Drawing.Size(70, 23)
        Me.Dat09.TabIndex = 65
        Me.Dat09.TabStop = False
        Me.Dat09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(190, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "dBm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(190, 99)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "deg.C"
        '
        'Rpt
        '
        Me.Rpt.AutoSize = True
        Me.Rpt.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rpt.Location = New System.Drawing.Point(114, 12)
        Me.Rpt.Name = "Rpt"
        Me.Rpt.Size = New System.Drawing.Size(75, 20)
        Me.Rpt.TabIndex = 76
        Me.Rpt.Text = "Repeat"
        Me.Rpt.UseVisualStyleBackColor = True
        '
        'Intvl
        '
        Me.Intvl.Location = New System.Drawing.Point(114, 35)
        Me.Intvl.Name = "Intvl"
        Me.Intvl.Size = New System.Drawing.Size(48, 19)
        Me.Intvl.TabIndex = 77
        Me.Intvl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Intvl.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(166, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "sec"
        Me.Label14.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(354, 300)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 50)
        Me.Button7.TabIndex = 79
        Me.Button7.Text = "Command-07"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(252, 300)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 50)
        Me.Button8.TabIndex = 80
        Me.Button8.Text = "Command-08"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(593, 507)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(287, 49)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 82
        Me.PictureBox2.TabStop = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(497, 64)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 45)
        Me.Button13.TabIndex = 83
        Me.Button13.Text = "Command-13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(252, 458)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(104, 47)
        Me.Button9.TabIndex = 84
        Me.Button9.Text = "Command-09"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(12, 359)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 13)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "High Temp"
        '
        'almFan
        '
        Me.almFan.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.almFan.Location = New System.Drawing.Point(373, 357)
        Me.almFan.Name = "almFan"
        Me.almFan.Size = New System.Drawing.Size(65, 19)
        Me.almFan.TabIndex = 102
        Me.almFan.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(282, 359)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 13)
        Me.Label24.TabIndex = 104
        Me.Label24.Text = "Fan Alarm"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(12, 401)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 13)
        Me.Label27.TabIndex = 108
        Me.Label27.Text = "PS Alarm"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 380)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 13)
        Me.Label28.TabIndex = 109
        Me.Label28.Text = "Lock Alarm"
        '
        'BucAdd0
        '
        Me.BucAdd0.DropDownHeight = 200
        Me.BucAdd0.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BucAdd0.FormattingEnabled = True
        Me.BucAdd0.IntegralHeight = False
        Me.BucAdd0.ItemHeight = 16
        Me.BucAdd0.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.BucAdd0.Location = New System.Drawing.Point(744, 36)
        Me.BucAdd0.Name = "BucAdd0"
        Me.BucAdd0.Size = New System.Drawing.Size(116, 24)
        Me.BucAdd0.TabIndex = 111
        Me.BucAdd0.TabStop = False
        '
        'dtFanlife
        '
        Me.dtFanlife.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtFanlife.Location = New System.Drawing.Point(365, 422)
        Me.dtFanlife.Name = "dtFanlife"
        Me.dtFanlife.Size = New System.Drawing.Size(73, 23)
        Me.dtFanlife.TabIndex = 112
        Me.dtFanlife.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(282, 426)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 13)
        Me.Label29.TabIndex = 113
        Me.Label29.Text = "Fan Life"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(369, 449)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 13)
        Me.Label30.TabIndex = 114
        Me.Label30.Text = "minutes"
        '
        'IdPS
        '
        Me.IdPS.DropDownHeight = 200
        Me.IdPS.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IdPS.FormattingEnabled = True
        Me.IdPS.IntegralHeight = False
        Me.IdPS.ItemHeight = 16
        Me.IdPS.Items.AddRange(New Object() {"01", "02", "03", "04"})
        Me.IdPS.Location = New System.Drawing.Point(361, 471)
        Me.IdPS.Name = "IdPS"
        Me.IdPS.Size = New System.Drawing.Size(81, 24)
        Me.IdPS.TabIndex = 115
        Me.IdPS.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(269, 515)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 13)
        Me.Label31.TabIndex = 116
        Me.Label31.Text = "PS Alarm"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(269, 537)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 13)
        Me.Label32.TabIndex = 117
        Me.Label32.Text = "PS Voltage"
        '
        'almPS
        '
        Me.almPS.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.almPS.Location = New System.Drawing.Point(361, 513)
        Me.almPS.Name = "almPS"
        Me.almPS.Size = New System.Drawing.Size(107, 19)
        Me.almPS.TabIndex = 118
        Me.almPS.TabStop = False
        '
        'dtPS
        '
        Me.dtPS.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtPS.Location = New System.Drawing.Point(362, 534)
        Me.dtPS.Name = "dtPS"
        Me.dtPS.Size = New System.Drawing.Size(70, 23)
        Me.dtPS.TabIndex = 119
        Me.dtPS.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(439, 540)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(39, 13)
        Me.Label33.TabIndex = 120
        Me.Label33.Text = "Volt"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(1114, 301)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(47, 13)
        Me.Label34.TabIndex = 126
        Me.Label34.Text = "deg.C"
        Me.Label34.Visible = False
        '
        'dtTemp
        '
        Me.dtTemp.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtTemp.Location = New System.Drawing.Point(1053, 294)
        Me.dtTemp.Name = "dtTemp"
        Me.dtTemp.Size = New System.Drawing.Size(50, 23)
        Me.dtTemp.TabIndex = 125
        Me.dtTemp.Visible = False
        '
        'almTmp
        '
        Me.almTmp.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.almTmp.Location = New System.Drawing.Point(1053, 271)
        Me.almTmp.Name = "almTmp"
        Me.almTmp.Size = New System.Drawing.Size(50, 19)
        Me.almTmp.TabIndex = 124
        Me.almTmp.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(961, 294)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 13)
        Me.Label35.TabIndex = 123
        Me.Label35.Text = "Temperature"
        Me.Label35.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(961, 273)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(87, 13)
        Me.Label36.TabIndex = 122
        Me.Label36.Text = "Temp Alarm"
        Me.Label36.Visible = False
        '
        'IdTemp
        '
        Me.IdTemp.DropDownHeight = 200
        Me.IdTemp.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IdTemp.FormattingEnabled = True
        Me.IdTemp.IntegralHeight = False
        Me.IdTemp.ItemHeight = 16
        Me.IdTemp.Items.AddRange(New Object() {"01", "02", "03", "04"})
        Me.IdTemp.Location = New System.Drawing.Point(1052, 234)
        Me.IdTemp.Name = "IdTemp"
        Me.IdTemp.Size = New System.Drawing.Size(61, 24)
        Me.IdTemp.TabIndex = 121
        Me.IdTemp.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(1114, 404)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 132
        Me.Label18.Text = "dBm"
        Me.Label18.Visible = False
        '
        'dtPM
        '
        Me.dtPM.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtPM.Location = New System.Drawing.Point(1052, 398)
        Me.dtPM.Name = "dtPM"
        Me.dtPM.Size = New System.Drawing.Size(50, 23)
        Me.dtPM.TabIndex = 131
        Me.dtPM.Visible = False
        '
        'almPM
        '
        Me.almPM.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.almPM.Location = New System.Drawing.Point(1054, 375)
        Me.almPM.Name = "almPM"
        Me.almPM.Size = New System.Drawing.Size(50, 19)
        Me.almPM.TabIndex = 130
        Me.almPM.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(961, 398)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 13)
        Me.Label21.TabIndex = 129
        Me.Label21.Text = "Power"
        Me.Label21.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(961, 377)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 13)
        Me.Label22.TabIndex = 128
        Me.Label22.Text = "VSWR Alarm"
        Me.Label22.Visible = False
        '
        'IdPM
        '
        Me.IdPM.DropDownHeight = 200
        Me.IdPM.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IdPM.FormattingEnabled = True
        Me.IdPM.IntegralHeight = False
        Me.IdPM.ItemHeight = 16
        Me.IdPM.Items.AddRange(New Object() {"Forward", "Reverse"})
        Me.IdPM.Location = New System.Drawing.Point(1054, 331)
        Me.IdPM.Name = "IdPM"
        Me.IdPM.Size = New System.Drawing.Size(87, 24)
        Me.IdPM.TabIndex = 127
        Me.IdPM.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 422)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 13)
        Me.Label23.TabIndex = 133
        Me.Label23.Text = "VSWR Alarm"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 442)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 13)
        Me.Label25.TabIndex = 134
        Me.Label25.Text = "Fan Alarm"
        '
        'Talm00
        '
        Me.Talm00.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm00.Location = New System.Drawing.Point(110, 353)
        Me.Talm00.Name = "Talm00"
        Me.Talm00.Size = New System.Drawing.Size(65, 19)
        Me.Talm00.TabIndex = 135
        Me.Talm00.TabStop = False
        '
        'Talm01
        '
        Me.Talm01.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm01.Location = New System.Drawing.Point(110, 375)
        Me.Talm01.Name = "Talm01"
        Me.Talm01.Size = New System.Drawing.Size(65, 19)
        Me.Talm01.TabIndex = 136
        Me.Talm01.TabStop = False
        '
        'Talm02
        '
        Me.Talm02.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm02.Location = New System.Drawing.Point(110, 396)
        Me.Talm02.Name = "Talm02"
        Me.Talm02.Size = New System.Drawing.Size(65, 19)
        Me.Talm02.TabIndex = 137
        Me.Talm02.TabStop = False
        '
        'Talm03
        '
        Me.Talm03.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm03.Location = New System.Drawing.Point(110, 417)
        Me.Talm03.Name = "Talm03"
        Me.Talm03.Size = New System.Drawing.Size(65, 19)
        Me.Talm03.TabIndex = 138
        Me.Talm03.TabStop = False
        '
        'Talm04
        '
        Me.Talm04.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm04.Location = New System.Drawing.Point(110, 436)
        Me.Talm04.Name = "Talm04"
        Me.Talm04.Size = New System.Drawing.Size(65, 19)
        Me.Talm04.TabIndex = 139
        Me.Talm04.TabStop = False
        '
        'Talm05
        '
        Me.Talm05.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm05.Location = New System.Drawing.Point(110, 458)
        Me.Talm05.Name = "Talm05"
        Me.Talm05.Size = New System.Drawing.Size(65, 19)
        Me.Talm05.TabIndex = 141
        Me.Talm05.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 464)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 12)
        Me.Label17.TabIndex = 140
        Me.Label17.Text = "Over Fan Life"
        '
        'Talm06
        '
        Me.Talm06.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm06.Location = New System.Drawing.Point(110, 502)
        Me.Talm06.Name = "Talm06"
        Me.Talm06.Size = New System.Drawing.Size(65, 19)
        Me.Talm06.TabIndex = 143
        Me.Talm06.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 508)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 13)
        Me.Label19.TabIndex = 142
        Me.Label19.Text = "Redandancy"
        '
        'BucAdd2
        '
        Me.BucAdd2.DropDownHeight = 200
        Me.BucAdd2.Enabled = False
        Me.BucAdd2.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BucAdd2.FormattingEnabled = True
        Me.BucAdd2.IntegralHeight = False
        Me.BucAdd2.ItemHeight = 16
        Me.BucAdd2.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.BucAdd2.Location = New System.Drawing.Point(605, 69)
        Me.BucAdd2.Name = "BucAdd2"
        Me.BucAdd2.Size = New System.Drawing.Size(51, 24)
        Me.BucAdd2.TabIndex = 144
        '
        'Talm13
        '
        Me.Talm13.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm13.Location = New System.Drawing.Point(1054, 538)
        Me.Talm13.Name = "Talm13"
        Me.Talm13.Size = New System.Drawing.Size(65, 19)
        Me.Talm13.TabIndex = 158
        Me.Talm13.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(946, 544)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 13)
        Me.Label26.TabIndex = 157
        Me.Label26.Text = "Temp Monit 3"
        Me.Label26.Visible = False
        '
        'Talm12
        '
        Me.Talm12.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm12.Location = New System.Drawing.Point(1054, 517)
        Me.Talm12.Name = "Talm12"
        Me.Talm12.Size = New System.Drawing.Size(65, 19)
        Me.Talm12.TabIndex = 156
        Me.Talm12.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(946, 523)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(103, 13)
        Me.Label37.TabIndex = 155
        Me.Label37.Text = "Temp Monit 2"
        Me.Label37.Visible = False
        '
        'Talm11
        '
        Me.Talm11.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm11.Location = New System.Drawing.Point(110, 525)
        Me.Talm11.Name = "Talm11"
        Me.Talm11.Size = New System.Drawing.Size(65, 19)
        Me.Talm11.TabIndex = 154
        Me.Talm11.TabStop = False
        Me.Talm11.Visible = False
        '
        'Talm10
        '
        Me.Talm10.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm10.Location = New System.Drawing.Point(1054, 476)
        Me.Talm10.Name = "Talm10"
        Me.Talm10.Size = New System.Drawing.Size(65, 19)
        Me.Talm10.TabIndex = 153
        Me.Talm10.Visible = False
        '
        'Talm09
        '
        Me.Talm09.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm09.Location = New System.Drawing.Point(1054, 455)
        Me.Talm09.Name = "Talm09"
        Me.Talm09.Size = New System.Drawing.Size(65, 19)
        Me.Talm09.TabIndex = 152
        Me.Talm09.Visible = False
        '
        'Talm08
        '
        Me.Talm08.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm08.Location = New System.Drawing.Point(1054, 434)
        Me.Talm08.Name = "Talm08"
        Me.Talm08.Size = New System.Drawing.Size(65, 19)
        Me.Talm08.TabIndex = 151
        Me.Talm08.Visible = False
        '
        'Talm07
        '
        Me.Talm07.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm07.Location = New System.Drawing.Point(110, 545)
        Me.Talm07.Name = "Talm07"
        Me.Talm07.Size = New System.Drawing.Size(65, 19)
        Me.Talm07.TabIndex = 150
        Me.Talm07.TabStop = False
        Me.Talm07.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(11, 527)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(87, 13)
        Me.Label38.TabIndex = 149
        Me.Label38.Text = "Temp.Alarm"
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(961, 481)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(87, 13)
        Me.Label39.TabIndex = 148
        Me.Label39.Text = "PS Monit 4"
        Me.Label39.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(961, 439)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(87, 13)
        Me.Label40.TabIndex = 147
        Me.Label40.Text = "PS Monit 2"
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(961, 460)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(87, 13)
        Me.Label41.TabIndex = 146
        Me.Label41.Text = "PS Monit 3"
        Me.Label41.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 550)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(71, 13)
        Me.Label42.TabIndex = 145
        Me.Label42.Text = "PS Monit"
        Me.Label42.Visible = False
        '
        'Talm14
        '
        Me.Talm14.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm14.Location = New System.Drawing.Point(1054, 558)
        Me.Talm14.Name = "Talm14"
        Me.Talm14.Size = New System.Drawing.Size(65, 19)
        Me.Talm14.TabIndex = 160
        Me.Talm14.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(946, 564)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(103, 13)
        Me.Label43.TabIndex = 159
        Me.Label43.Text = "Temp Monit 4"
        Me.Label43.Visible = False
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(498, 117)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(165, 45)
        Me.TextBox12.TabIndex = 161
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "※Special Command->" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　Con" & _
            "nect Only One Unit   to the HOST."
        '
        'IdAtt
        '
        Me.IdAtt.DropDownHeight = 200
        Me.IdAtt.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IdAtt.FormattingEnabled = True
        Me.IdAtt.IntegralHeight = False
        Me.IdAtt.ItemHeight = 16
        Me.IdAtt.Items.AddRange(New Object() {"01", "02"})
        Me.IdAtt.Location = New System.Drawing.Point(265, 161)
        Me.IdAtt.Name = "IdAtt"
        Me.IdAtt.Size = New System.Drawing.Size(61, 24)
        Me.IdAtt.TabIndex = 162
        Me.IdAtt.TabStop = False
        Me.IdAtt.Visible = False
        '
        'almFanLife
        '
        Me.almFanLife.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.almFanLife.Location = New System.Drawing.Point(373, 379)
        Me.almFanLife.Name = "almFanLife"
        Me.almFanLife.Size = New System.Drawing.Size(65, 19)
        Me.almFanLife.TabIndex = 163
        Me.almFanLife.TabStop = False
        '
        'FanStatus
        '
        Me.FanStatus.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FanStatus.Location = New System.Drawing.Point(373, 400)
        Me.FanStatus.Name = "FanStatus"
        Me.FanStatus.Size = New System.Drawing.Size(65, 19)
        Me.FanStatus.TabIndex = 164
        Me.FanStatus.TabStop = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(282, 381)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 13)
        Me.Label44.TabIndex = 165
        Me.Label44.Text = "Life Alarm"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(281, 402)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(87, 13)
        Me.Label45.TabIndex = 166
        Me.Label45.Text = "Fan Status"
        '
        'Talm15
        '
        Me.Talm15.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Talm15.Location = New System.Drawing.Point(110, 479)
        Me.Talm15.Name = "Talm15"
        Me.Talm15.Size = New System.Drawing.Size(65, 19)
        Me.Talm15.TabIndex = 168
        Me.Talm15.TabStop = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(12, 485)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(96, 12)
        Me.Label46.TabIndex = 167
        Me.Label46.Text = "Pow Protection"
        '
        'SwLabel
        '
        Me.SwLabel.AutoSize = True
        Me.SwLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SwLabel.Location = New System.Drawing.Point(358, 70)
        Me.SwLabel.Name = "SwLabel"
        Me.SwLabel.Size = New System.Drawing.Size(96, 13)
        Me.SwLabel.TabIndex = 169
        Me.SwLabel.Text = "Transmit OFF"
        Me.SwLabel.Visible = False
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(497, 206)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 50)
        Me.Button14.TabIndex = 170
        Me.Button14.Text = "Command-14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(605, 205)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 50)
        Me.Button15.TabIndex = 171
        Me.Button15.Text = "Command-15"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(498, 300)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 50)
        Me.Button16.TabIndex = 172
        Me.Button16.Text = "Command-16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(604, 300)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 50)
        Me.Button17.TabIndex = 173
        Me.Button17.Text = "Command-17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(252, 8)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 50)
        Me.Button18.TabIndex = 174
        Me.Button18.Text = "Command-18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'IdBsel
        '
        Me.IdBsel.DropDownHeight = 200
        Me.IdBsel.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IdBsel.FormattingEnabled = True
        Me.IdBsel.IntegralHeight = False
        Me.IdBsel.ItemHeight = 16
        Me.IdBsel.Items.AddRange(New Object() {"Universal", "Standard"})
        Me.IdBsel.Location = New System.Drawing.Point(498, 264)
        Me.IdBsel.Name = "IdBsel"
        Me.IdBsel.Size = New System.Drawing.Size(158, 24)
        Me.IdBsel.TabIndex = 175
        Me.IdBsel.TabStop = False
        '
        'IdRef
        '
        Me.IdRef.DropDownHeight = 200
        Me.IdRef.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IdRef.FormattingEnabled = True
        Me.IdRef.IntegralHeight = False
        Me.IdRef.ItemHeight = 16
        Me.IdRef.Items.AddRange(New Object() {"Internal", "External"})
        Me.IdRef.Location = New System.Drawing.Point(498, 359)
        Me.IdRef.Name = "IdRef"
        Me.IdRef.Size = New System.Drawing.Size(158, 24)
        Me.IdRef.TabIndex = 176
        Me.IdRef.TabStop = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(892, 562)
        Me.Controls.Add(Me.IdRef)
        Me.Controls.Add(Me.IdBsel)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.SwLabel)
        Me.Controls.Add(Me.Talm15)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.FanStatus)
        Me.Controls.Add(Me.almFanLife)
        Me.Controls.Add(Me.IdAtt)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Talm14)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Talm13)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Talm12)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Talm11)
        Me.Controls.Add(Me.Talm10)
        Me.Controls.Add(Me.Talm09)
        Me.Controls.Add(Me.Talm08)
        Me.Controls.Add(Me.Talm07)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.BucAdd2)
        Me.Controls.Add(Me.Talm06)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Talm05)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Talm04)
        Me.Controls.Add(Me.Talm03)
        Me.Controls.Add(Me.Talm02)
        Me.Controls.Add(Me.Talm01)
        Me.Controls.Add(Me.Talm00)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.dtPM)
        Me.Controls.Add(Me.almPM)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.IdPM)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.dtTemp)
        Me.Controls.Add(Me.almTmp)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.IdTemp)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.dtPS)
        Me.Controls.Add(Me.almPS)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.IdPS)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.dtFanlife)
        Me.Controls.Add(Me.BucAdd0)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.almFan)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Intvl)
        Me.Controls.Add(Me.Rpt)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Dat09)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Dat08)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Dat07)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Dat06)
        Me.Controls.Add(Me.Dat05)
        Me.Controls.Add(Me.Dat04)
        Me.Controls.Add(Me.Dat03)
        Me.Controls.Add(Me.Dat02)
        Me.Controls.Add(Me.Dat01)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtAtt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtFreq)
        Me.Controls.Add(Me.TxSw)
        Me.Controls.Add(Me.BucAdd1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBoxSnd)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button99)
        Me.Controls.Add(Me.TextBoxResp)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form2"
        Me.Text = "TelbeNix,Co.Ltd   Microwave Component Division"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBoxSnd As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents TextBoxResp As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BucAdd1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxSw As System.Windows.Forms.CheckBox
    Friend WithEvents dtFreq As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtAtt As System.Windows.Forms.TextBox
    Friend WithEvents Dat01 As System.Windows.Forms.TextBox
    Friend WithEvents Dat02 As System.Windows.Forms.TextBox
    Friend WithEvents Dat03 As System.Windows.Forms.TextBox
    Friend WithEvents Dat04 As System.Windows.Forms.TextBox
    Friend WithEvents Dat05 As System.Windows.Forms.TextBox
    Friend WithEvents Dat06 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Dat07 As System.Windows.Forms.TextBox
    Friend WithEvents Dat08 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Dat09 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Rpt As System.Windows.Forms.CheckBox
    Friend WithEvents Intvl As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents almFan As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents BucAdd0 As System.Windows.Forms.ComboBox
    Friend WithEvents dtFanlife As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents IdPS As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents almPS As System.Windows.Forms.TextBox
    Friend WithEvents dtPS As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents dtTemp As System.Windows.Forms.TextBox
    Friend WithEvents almTmp As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents IdTemp As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtPM As System.Windows.Forms.TextBox
    Friend WithEvents almPM As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents IdPM As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Talm00 As System.Windows.Forms.TextBox
    Friend WithEvents Talm01 As System.Windows.Forms.TextBox
    Friend WithEvents Talm02 As System.Windows.Forms.TextBox
    Friend WithEvents Talm03 As System.Windows.Forms.TextBox
    Friend WithEvents Talm04 As System.Windows.Forms.TextBox
    Friend WithEvents Talm05 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Talm06 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BucAdd2 As System.Windows.Forms.ComboBox
    Friend WithEvents Talm13 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Talm12 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Talm11 As System.Windows.Forms.TextBox
    Friend WithEvents Talm10 As System.Windows.Forms.TextBox
    Friend WithEvents Talm09 As System.Windows.Forms.TextBox
    Friend WithEvents Talm08 As System.Windows.Forms.TextBox
    Friend WithEvents Talm07 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Talm14 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents IdAtt As System.Windows.Forms.ComboBox
    Friend WithEvents almFanLife As System.Windows.Forms.TextBox
    Friend WithEvents FanStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Talm15 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents SwLabel As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents IdBsel As System.Windows.Forms.ComboBox
    Friend WithEvents IdRef As System.Windows.Forms.ComboBox
End Class
