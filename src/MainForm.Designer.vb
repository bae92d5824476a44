<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtBaudrate = New System.Windows.Forms.TextBox
        Me.btnCloseCom = New System.Windows.Forms.Button
        Me.btnOpenCom = New System.Windows.Forms.Button
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label16 = New System.Windows.Forms.Label
        Me.VScrollBar8 = New System.Windows.Forms.VScrollBar
        Me.Label15 = New System.Windows.Forms.Label
        Me.VScrollBar7 = New System.Windows.Forms.VScrollBar
        Me.Label14 = New System.Windows.Forms.Label
        Me.VScrollBar6 = New System.Windows.Forms.VScrollBar
        Me.Label13 = New System.Windows.Forms.Label
        Me.VScrollBar5 = New System.Windows.Forms.VScrollBar
        Me.Label12 = New System.Windows.Forms.Label
        Me.VScrollBar4 = New System.Windows.Forms.VScrollBar
        Me.Label11 = New System.Windows.Forms.Label
        Me.VScrollBar3 = New System.Windows.Forms.VScrollBar
        Me.Label9 = New System.Windows.Forms.Label
        Me.VScrollBar2 = New System.Windows.Forms.VScrollBar
        Me.CheckBoxPositvePPM = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.txtTx = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TmrSendData = New System.Windows.Forms.Timer(Me.components)
        Me.cbJoystickActive = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Initialize = New System.Windows.Forms.Button
        Me.tbCycleTime = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBoxChannels = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.VScrollBar8_Offset = New System.Windows.Forms.VScrollBar
        Me.VScrollBar7_Offset = New System.Windows.Forms.VScrollBar
        Me.VScrollBar6_Offset = New System.Windows.Forms.VScrollBar
        Me.VScrollBar5_Offset = New System.Windows.Forms.VScrollBar
        Me.VScrollBar4_Offset = New System.Windows.Forms.VScrollBar
        Me.VScrollBar3_Offset = New System.Windows.Forms.VScrollBar
        Me.VScrollBar2_Offset = New System.Windows.Forms.VScrollBar
        Me.VScrollBar1_Offset = New System.Windows.Forms.VScrollBar
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBoxPulseRangeExtension = New System.Windows.Forms.CheckBox
        Me.VScrollBarJoyX = New System.Windows.Forms.VScrollBar
        Me.VScrollBarJoyY = New System.Windows.Forms.VScrollBar
        Me.VScrollBarJoyZ = New System.Windows.Forms.VScrollBar
        Me.VScrollBarJoyRx = New System.Windows.Forms.VScrollBar
        Me.VScrollBarJoyRy = New System.Windows.Forms.VScrollBar
        Me.VScrollBarJoyRz = New System.Windows.Forms.VScrollBar
        Me.ComboBoxJoyX = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBoxButton8 = New System.Windows.Forms.CheckBox
        Me.CheckBoxButton6 = New System.Windows.Forms.CheckBox
        Me.CheckBoxButton3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxButton7 = New System.Windows.Forms.CheckBox
        Me.CheckBoxButton5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxButton2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxButton4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxButton1 = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.VScrollBarJoyEx2 = New System.Windows.Forms.VScrollBar
        Me.VScrollBarJoyEx1 = New System.Windows.Forms.VScrollBar
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cbJoystickToPPMChannelActive = New System.Windows.Forms.CheckBox
        Me.ComboBoxJoyE2 = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.ComboBoxJoyRz = New System.Windows.Forms.ComboBox
        Me.ComboBoxJoyE1 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.ComboBoxJoyRy = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.ComboBoxJoyRx = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.ComboBoxJoyZ = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.ComboBoxJoyY = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtBaudrate)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(151, 67)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "COM Setup"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 33)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox1.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(76, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "BaudRate"
        '
        'txtBaudrate
        '
        Me.txtBaudrate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBaudrate.Location = New System.Drawing.Point(85, 33)
        Me.txtBaudrate.Name = "txtBaudrate"
        Me.txtBaudrate.Size = New System.Drawing.Size(49, 20)
        Me.txtBaudrate.TabIndex = 5
        Me.txtBaudrate.Text = "9600"
        '
        'btnCloseCom
        '
        Me.btnCloseCom.Enabled = False
        Me.btnCloseCom.Location = New System.Drawing.Point(169, 52)
        Me.btnCloseCom.Name = "btnCloseCom"
        Me.btnCloseCom.Size = New System.Drawing.Size(95, 27)
        Me.btnCloseCom.TabIndex = 4
        Me.btnCloseCom.Text = "Close COM Port"
        '
        'btnOpenCom
        '
        Me.btnOpenCom.Location = New System.Drawing.Point(169, 16)
        Me.btnOpenCom.Name = "btnOpenCom"
        Me.btnOpenCom.Size = New System.Drawing.Size(95, 27)
        Me.btnOpenCom.TabIndex = 3
        Me.btnOpenCom.Text = "Open COM Port"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(376, 294)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 71
        Me.Label16.Text = "Servo 8"
        '
        'VScrollBar8
        '
        Me.VScrollBar8.Location = New System.Drawing.Point(389, 65)
        Me.VScrollBar8.Maximum = 16383
        Me.VScrollBar8.Name = "VScrollBar8"
        Me.VScrollBar8.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar8.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.VScrollBar8, "Servo 8 Value")
        Me.VScrollBar8.Value = 8192
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(325, 294)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 69
        Me.Label15.Text = "Servo 7"
        '
        'VScrollBar7
        '
        Me.VScrollBar7.Location = New System.Drawing.Point(338, 65)
        Me.VScrollBar7.Maximum = 16383
        Me.VScrollBar7.Name = "VScrollBar7"
        Me.VScrollBar7.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar7.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.VScrollBar7, "Servo 7 Value")
        Me.VScrollBar7.Value = 8192
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(275, 294)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Servo 6"
        '
        'VScrollBar6
        '
        Me.VScrollBar6.Location = New System.Drawing.Point(288, 65)
        Me.VScrollBar6.Maximum = 16383
        Me.VScrollBar6.Name = "VScrollBar6"
        Me.VScrollBar6.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar6.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.VScrollBar6, "Servo 6 Value")
        Me.VScrollBar6.Value = 8192
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(221, 294)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "Servo 5"
        '
        'VScrollBar5
        '
        Me.VScrollBar5.Location = New System.Drawing.Point(234, 65)
        Me.VScrollBar5.Maximum = 16383
        Me.VScrollBar5.Name = "VScrollBar5"
        Me.VScrollBar5.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar5.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.VScrollBar5, "Servo 5 Value")
        Me.VScrollBar5.Value = 8192
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(166, 294)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Servo 4"
        '
        'VScrollBar4
        '
        Me.VScrollBar4.Location = New System.Drawing.Point(179, 65)
        Me.VScrollBar4.Maximum = 16383
        Me.VScrollBar4.Name = "VScrollBar4"
        Me.VScrollBar4.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar4.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.VScrollBar4, "Servo 4 Value")
        Me.VScrollBar4.Value = 8192
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(116, 294)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "Servo 3"
        '
        'VScrollBar3
        '
        Me.VScrollBar3.Location = New System.Drawing.Point(129, 65)
        Me.VScrollBar3.Maximum = 16383
        Me.VScrollBar3.Name = "VScrollBar3"
        Me.VScrollBar3.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar3.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.VScrollBar3, "Servo 3 Value")
        Me.VScrollBar3.Value = 8192
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(66, 294)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "Servo 2"
        '
        'VScrollBar2
        '
        Me.VScrollBar2.Location = New System.Drawing.Point(79, 65)
        Me.VScrollBar2.Maximum = 16383
        Me.VScrollBar2.Name = "VScrollBar2"
        Me.VScrollBar2.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar2.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.VScrollBar2, "Servo 2 Value")
        Me.VScrollBar2.Value = 8192
        '
        'CheckBoxPositvePPM
        '
        Me.CheckBoxPositvePPM.AutoSize = True
        Me.CheckBoxPositvePPM.Checked = True
        Me.CheckBoxPositvePPM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPositvePPM.Location = New System.Drawing.Point(25, 33)
        Me.CheckBoxPositvePPM.Name = "CheckBoxPositvePPM"
        Me.CheckBoxPositvePPM.Size = New System.Drawing.Size(88, 17)
        Me.CheckBoxPositvePPM.TabIndex = 57
        Me.CheckBoxPositvePPM.Text = "positive PPM"
        Me.CheckBoxPositvePPM.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 294)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Servo 1"
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(25, 65)
        Me.VScrollBar1.Maximum = 16383
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(18, 229)
        Me.VScrollBar1.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar1, "Servo 1 Value")
        Me.VScrollBar1.Value = 8192
        '
        'txtTx
        '
        Me.txtTx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTx.Location = New System.Drawing.Point(18, 426)
        Me.txtTx.Name = "txtTx"
        Me.txtTx.Size = New System.Drawing.Size(475, 20)
        Me.txtTx.TabIndex = 53
        Me.txtTx.Text = "ATZ"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(15, 409)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 14)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "(7) Data to Tx"
        '
        'TmrSendData
        '
        Me.TmrSendData.Enabled = True
        Me.TmrSendData.Interval = 50
        '
        'cbJoystickActive
        '
        Me.cbJoystickActive.AutoSize = True
        Me.cbJoystickActive.Location = New System.Drawing.Point(10, 19)
        Me.cbJoystickActive.Name = "cbJoystickActive"
        Me.cbJoystickActive.Size = New System.Drawing.Size(123, 17)
        Me.cbJoystickActive.TabIndex = 74
        Me.cbJoystickActive.Text = "Joystick Input active"
        Me.cbJoystickActive.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Initialize)
        Me.GroupBox2.Controls.Add(Me.cbJoystickActive)
        Me.GroupBox2.Location = New System.Drawing.Point(291, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(157, 67)
        Me.GroupBox2.TabIndex = 75
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "(1) Joystick"
        '
        'Initialize
        '
        Me.Initialize.Location = New System.Drawing.Point(10, 38)
        Me.Initialize.Name = "Initialize"
        Me.Initialize.Size = New System.Drawing.Size(75, 23)
        Me.Initialize.TabIndex = 75
        Me.Initialize.Text = "Initialize"
        Me.Initialize.UseVisualStyleBackColor = True
        '
        'tbCycleTime
        '
        Me.tbCycleTime.Location = New System.Drawing.Point(224, 31)
        Me.tbCycleTime.Name = "tbCycleTime"
        Me.tbCycleTime.Size = New System.Drawing.Size(28, 20)
        Me.tbCycleTime.TabIndex = 76
        Me.tbCycleTime.Text = "25"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(126, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 14)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Cycle Time (in ms)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBoxChannels)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.VScrollBar8_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar7_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar6_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar5_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar4_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar3_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar2_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar1_Offset)
        Me.GroupBox3.Controls.Add(Me.VScrollBar1)
        Me.GroupBox3.Controls.Add(Me.tbCycleTime)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CheckBoxPulseRangeExtension)
        Me.GroupBox3.Controls.Add(Me.CheckBoxPositvePPM)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.VScrollBar2)
        Me.GroupBox3.Controls.Add(Me.VScrollBar8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.VScrollBar3)
        Me.GroupBox3.Controls.Add(Me.VScrollBar7)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.VScrollBar4)
        Me.GroupBox3.Controls.Add(Me.VScrollBar6)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.VScrollBar5)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 85)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(481, 318)
        Me.GroupBox3.TabIndex = 77
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "(6) Channel Data"
        '
        'ComboBoxChannels
        '
        Me.ComboBoxChannels.FormattingEnabled = True
        Me.ComboBoxChannels.Items.AddRange(New Object() {"8", "2", "4", "12"})
        Me.ComboBoxChannels.Location = New System.Drawing.Point(224, 9)
        Me.ComboBoxChannels.Name = "ComboBoxChannels"
        Me.ComboBoxChannels.Size = New System.Drawing.Size(50, 21)
        Me.ComboBoxChannels.TabIndex = 78
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(407, 31)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(63, 20)
        Me.TextBox1.TabIndex = 77
        '
        'VScrollBar8_Offset
        '
        Me.VScrollBar8_Offset.Location = New System.Drawing.Point(407, 98)
        Me.VScrollBar8_Offset.Maximum = 16383
        Me.VScrollBar8_Offset.Name = "VScrollBar8_Offset"
        Me.VScrollBar8_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar8_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar8_Offset, "Servo 8 Offset")
        Me.VScrollBar8_Offset.Value = 8192
        '
        'VScrollBar7_Offset
        '
        Me.VScrollBar7_Offset.Location = New System.Drawing.Point(356, 98)
        Me.VScrollBar7_Offset.Maximum = 16383
        Me.VScrollBar7_Offset.Name = "VScrollBar7_Offset"
        Me.VScrollBar7_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar7_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar7_Offset, "Servo 7 Offset")
        Me.VScrollBar7_Offset.Value = 8192
        '
        'VScrollBar6_Offset
        '
        Me.VScrollBar6_Offset.Location = New System.Drawing.Point(306, 98)
        Me.VScrollBar6_Offset.Maximum = 16383
        Me.VScrollBar6_Offset.Name = "VScrollBar6_Offset"
        Me.VScrollBar6_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar6_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar6_Offset, "Servo 6 Offset")
        Me.VScrollBar6_Offset.Value = 8192
        '
        'VScrollBar5_Offset
        '
        Me.VScrollBar5_Offset.Location = New System.Drawing.Point(252, 98)
        Me.VScrollBar5_Offset.Maximum = 16383
        Me.VScrollBar5_Offset.Name = "VScrollBar5_Offset"
        Me.VScrollBar5_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar5_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar5_Offset, "Servo 5 Offset")
        Me.VScrollBar5_Offset.Value = 8192
        '
        'VScrollBar4_Offset
        '
        Me.VScrollBar4_Offset.Location = New System.Drawing.Point(197, 98)
        Me.VScrollBar4_Offset.Maximum = 16383
        Me.VScrollBar4_Offset.Name = "VScrollBar4_Offset"
        Me.VScrollBar4_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar4_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar4_Offset, "Servo 4 Offset")
        Me.VScrollBar4_Offset.Value = 8192
        '
        'VScrollBar3_Offset
        '
        Me.VScrollBar3_Offset.Location = New System.Drawing.Point(147, 98)
        Me.VScrollBar3_Offset.Maximum = 16383
        Me.VScrollBar3_Offset.Name = "VScrollBar3_Offset"
        Me.VScrollBar3_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar3_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar3_Offset, "Servo 3 Offset")
        Me.VScrollBar3_Offset.Value = 8192
        '
        'VScrollBar2_Offset
        '
        Me.VScrollBar2_Offset.Location = New System.Drawing.Point(95, 98)
        Me.VScrollBar2_Offset.Maximum = 16383
        Me.VScrollBar2_Offset.Name = "VScrollBar2_Offset"
        Me.VScrollBar2_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar2_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar2_Offset, "Servo 2 Offset")
        Me.VScrollBar2_Offset.Value = 8192
        '
        'VScrollBar1_Offset
        '
        Me.VScrollBar1_Offset.Location = New System.Drawing.Point(45, 98)
        Me.VScrollBar1_Offset.Maximum = 16383
        Me.VScrollBar1_Offset.Name = "VScrollBar1_Offset"
        Me.VScrollBar1_Offset.Size = New System.Drawing.Size(18, 163)
        Me.VScrollBar1_Offset.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.VScrollBar1_Offset, "Servo 1 Offset")
        Me.VScrollBar1_Offset.Value = 8192
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(166, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 16)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "Channels"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(322, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 14)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Current Value"
        '
        'CheckBoxPulseRangeExtension
        '
        Me.CheckBoxPulseRangeExtension.AutoSize = True
        Me.CheckBoxPulseRangeExtension.Location = New System.Drawing.Point(24, 14)
        Me.CheckBoxPulseRangeExtension.Name = "CheckBoxPulseRangeExtension"
        Me.CheckBoxPulseRangeExtension.Size = New System.Drawing.Size(136, 17)
        Me.CheckBoxPulseRangeExtension.TabIndex = 57
        Me.CheckBoxPulseRangeExtension.Text = "Pulse Range Extension"
        Me.CheckBoxPulseRangeExtension.UseVisualStyleBackColor = True
        '
        'VScrollBarJoyX
        '
        Me.VScrollBarJoyX.Location = New System.Drawing.Point(13, 16)
        Me.VScrollBarJoyX.Maximum = 16383
        Me.VScrollBarJoyX.Name = "VScrollBarJoyX"
        Me.VScrollBarJoyX.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyX.TabIndex = 55
        Me.VScrollBarJoyX.Value = 8192
        '
        'VScrollBarJoyY
        '
        Me.VScrollBarJoyY.Location = New System.Drawing.Point(31, 16)
        Me.VScrollBarJoyY.Maximum = 16383
        Me.VScrollBarJoyY.Name = "VScrollBarJoyY"
        Me.VScrollBarJoyY.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyY.TabIndex = 55
        Me.VScrollBarJoyY.Value = 8192
        '
        'VScrollBarJoyZ
        '
        Me.VScrollBarJoyZ.Location = New System.Drawing.Point(49, 16)
        Me.VScrollBarJoyZ.Maximum = 16383
        Me.VScrollBarJoyZ.Name = "VScrollBarJoyZ"
        Me.VScrollBarJoyZ.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyZ.TabIndex = 55
        Me.VScrollBarJoyZ.Value = 8192
        '
        'VScrollBarJoyRx
        '
        Me.VScrollBarJoyRx.Location = New System.Drawing.Point(67, 16)
        Me.VScrollBarJoyRx.Maximum = 16383
        Me.VScrollBarJoyRx.Name = "VScrollBarJoyRx"
        Me.VScrollBarJoyRx.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyRx.TabIndex = 55
        Me.VScrollBarJoyRx.Value = 8192
        '
        'VScrollBarJoyRy
        '
        Me.VScrollBarJoyRy.Location = New System.Drawing.Point(85, 16)
        Me.VScrollBarJoyRy.Maximum = 16383
        Me.VScrollBarJoyRy.Name = "VScrollBarJoyRy"
        Me.VScrollBarJoyRy.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyRy.TabIndex = 55
        Me.VScrollBarJoyRy.Value = 8192
        '
        'VScrollBarJoyRz
        '
        Me.VScrollBarJoyRz.Location = New System.Drawing.Point(103, 16)
        Me.VScrollBarJoyRz.Maximum = 16383
        Me.VScrollBarJoyRz.Name = "VScrollBarJoyRz"
        Me.VScrollBarJoyRz.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyRz.TabIndex = 55
        Me.VScrollBarJoyRz.Value = 8192
        '
        'ComboBoxJoyX
        '
        Me.ComboBoxJoyX.FormattingEnabled = True
        Me.ComboBoxJoyX.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyX.Location = New System.Drawing.Point(31, 48)
        Me.ComboBoxJoyX.Name = "ComboBoxJoyX"
        Me.ComboBoxJoyX.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyX.TabIndex = 78
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "X"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 179)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Y"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(52, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Z"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(69, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Rx"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(86, 179)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "Ry"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(105, 179)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 59
        Me.Label18.Text = "Rz"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "X"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(721, -300)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox3.TabIndex = 78
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton8)
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton6)
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton3)
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton7)
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton5)
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton2)
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton4)
        Me.GroupBox4.Controls.Add(Me.CheckBoxButton1)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyX)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyEx2)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyEx1)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyRz)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyRy)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyRx)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyZ)
        Me.GroupBox4.Controls.Add(Me.VScrollBarJoyY)
        Me.GroupBox4.Location = New System.Drawing.Point(499, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(173, 247)
        Me.GroupBox4.TabIndex = 79
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "(2) Joystick Axes && Buttons"
        '
        'CheckBoxButton8
        '
        Me.CheckBoxButton8.AutoSize = True
        Me.CheckBoxButton8.Location = New System.Drawing.Point(142, 219)
        Me.CheckBoxButton8.Name = "CheckBoxButton8"
        Me.CheckBoxButton8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton8.TabIndex = 62
        Me.CheckBoxButton8.UseVisualStyleBackColor = True
        '
        'CheckBoxButton6
        '
        Me.CheckBoxButton6.AutoSize = True
        Me.CheckBoxButton6.Location = New System.Drawing.Point(104, 219)
        Me.CheckBoxButton6.Name = "CheckBoxButton6"
        Me.CheckBoxButton6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton6.TabIndex = 62
        Me.CheckBoxButton6.UseVisualStyleBackColor = True
        '
        'CheckBoxButton3
        '
        Me.CheckBoxButton3.AutoSize = True
        Me.CheckBoxButton3.Location = New System.Drawing.Point(51, 219)
        Me.CheckBoxButton3.Name = "CheckBoxButton3"
        Me.CheckBoxButton3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton3.TabIndex = 62
        Me.CheckBoxButton3.UseVisualStyleBackColor = True
        '
        'CheckBoxButton7
        '
        Me.CheckBoxButton7.AutoSize = True
        Me.CheckBoxButton7.Location = New System.Drawing.Point(123, 219)
        Me.CheckBoxButton7.Name = "CheckBoxButton7"
        Me.CheckBoxButton7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton7.TabIndex = 61
        Me.CheckBoxButton7.UseVisualStyleBackColor = True
        '
        'CheckBoxButton5
        '
        Me.CheckBoxButton5.AutoSize = True
        Me.CheckBoxButton5.Location = New System.Drawing.Point(87, 219)
        Me.CheckBoxButton5.Name = "CheckBoxButton5"
        Me.CheckBoxButton5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton5.TabIndex = 61
        Me.CheckBoxButton5.UseVisualStyleBackColor = True
        '
        'CheckBoxButton2
        '
        Me.CheckBoxButton2.AutoSize = True
        Me.CheckBoxButton2.Location = New System.Drawing.Point(33, 219)
        Me.CheckBoxButton2.Name = "CheckBoxButton2"
        Me.CheckBoxButton2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton2.TabIndex = 61
        Me.CheckBoxButton2.UseVisualStyleBackColor = True
        '
        'CheckBoxButton4
        '
        Me.CheckBoxButton4.AutoSize = True
        Me.CheckBoxButton4.Location = New System.Drawing.Point(69, 219)
        Me.CheckBoxButton4.Name = "CheckBoxButton4"
        Me.CheckBoxButton4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton4.TabIndex = 60
        Me.CheckBoxButton4.UseVisualStyleBackColor = True
        '
        'CheckBoxButton1
        '
        Me.CheckBoxButton1.AutoSize = True
        Me.CheckBoxButton1.Location = New System.Drawing.Point(15, 219)
        Me.CheckBoxButton1.Name = "CheckBoxButton1"
        Me.CheckBoxButton1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxButton1.TabIndex = 60
        Me.CheckBoxButton1.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 203)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 13)
        Me.Label29.TabIndex = 59
        Me.Label29.Text = "Buttons"
        '
        'VScrollBarJoyEx2
        '
        Me.VScrollBarJoyEx2.Location = New System.Drawing.Point(141, 16)
        Me.VScrollBarJoyEx2.Maximum = 16383
        Me.VScrollBarJoyEx2.Name = "VScrollBarJoyEx2"
        Me.VScrollBarJoyEx2.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyEx2.TabIndex = 55
        Me.VScrollBarJoyEx2.Value = 8192
        '
        'VScrollBarJoyEx1
        '
        Me.VScrollBarJoyEx1.Location = New System.Drawing.Point(122, 16)
        Me.VScrollBarJoyEx1.Maximum = 16383
        Me.VScrollBarJoyEx1.Name = "VScrollBarJoyEx1"
        Me.VScrollBarJoyEx1.Size = New System.Drawing.Size(19, 163)
        Me.VScrollBarJoyEx1.TabIndex = 55
        Me.VScrollBarJoyEx1.Value = 8192
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(143, 179)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 13)
        Me.Label26.TabIndex = 59
        Me.Label26.Text = "E2"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(124, 179)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 13)
        Me.Label25.TabIndex = 59
        Me.Label25.Text = "E1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.cbJoystickToPPMChannelActive)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyE2)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyRz)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyE1)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyRy)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyRx)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyZ)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyY)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.ComboBoxJoyX)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Location = New System.Drawing.Point(499, 265)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(173, 181)
        Me.GroupBox5.TabIndex = 80
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "(5) Axes Servo Mapping"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(9, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 81
        Me.Button1.Text = "Mixer Setup"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cbJoystickToPPMChannelActive
        '
        Me.cbJoystickToPPMChannelActive.AutoSize = True
        Me.cbJoystickToPPMChannelActive.Location = New System.Drawing.Point(13, 156)
        Me.cbJoystickToPPMChannelActive.Name = "cbJoystickToPPMChannelActive"
        Me.cbJoystickToPPMChannelActive.Size = New System.Drawing.Size(132, 17)
        Me.cbJoystickToPPMChannelActive.TabIndex = 79
        Me.cbJoystickToPPMChannelActive.Text = "write to PPM channels"
        Me.cbJoystickToPPMChannelActive.UseVisualStyleBackColor = True
        '
        'ComboBoxJoyE2
        '
        Me.ComboBoxJoyE2.FormattingEnabled = True
        Me.ComboBoxJoyE2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyE2.Location = New System.Drawing.Point(108, 129)
        Me.ComboBoxJoyE2.Name = "ComboBoxJoyE2"
        Me.ComboBoxJoyE2.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyE2.TabIndex = 78
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(87, 132)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 13)
        Me.Label28.TabIndex = 59
        Me.Label28.Text = "E2"
        '
        'ComboBoxJoyRz
        '
        Me.ComboBoxJoyRz.FormattingEnabled = True
        Me.ComboBoxJoyRz.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyRz.Location = New System.Drawing.Point(108, 75)
        Me.ComboBoxJoyRz.Name = "ComboBoxJoyRz"
        Me.ComboBoxJoyRz.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyRz.TabIndex = 78
        '
        'ComboBoxJoyE1
        '
        Me.ComboBoxJoyE1.FormattingEnabled = True
        Me.ComboBoxJoyE1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyE1.Location = New System.Drawing.Point(108, 102)
        Me.ComboBoxJoyE1.Name = "ComboBoxJoyE1"
        Me.ComboBoxJoyE1.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyE1.TabIndex = 78
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(87, 78)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "Rz"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(87, 105)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 13)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "E1"
        '
        'ComboBoxJoyRy
        '
        Me.ComboBoxJoyRy.FormattingEnabled = True
        Me.ComboBoxJoyRy.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyRy.Location = New System.Drawing.Point(108, 48)
        Me.ComboBoxJoyRy.Name = "ComboBoxJoyRy"
        Me.ComboBoxJoyRy.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyRy.TabIndex = 78
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(87, 51)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 13)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "Ry"
        '
        'ComboBoxJoyRx
        '
        Me.ComboBoxJoyRx.FormattingEnabled = True
        Me.ComboBoxJoyRx.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyRx.Location = New System.Drawing.Point(31, 129)
        Me.ComboBoxJoyRx.Name = "ComboBoxJoyRx"
        Me.ComboBoxJoyRx.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyRx.TabIndex = 78
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 132)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 59
        Me.Label22.Text = "Rx"
        '
        'ComboBoxJoyZ
        '
        Me.ComboBoxJoyZ.FormattingEnabled = True
        Me.ComboBoxJoyZ.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyZ.Location = New System.Drawing.Point(31, 102)
        Me.ComboBoxJoyZ.Name = "ComboBoxJoyZ"
        Me.ComboBoxJoyZ.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyZ.TabIndex = 78
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 105)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "Z"
        '
        'ComboBoxJoyY
        '
        Me.ComboBoxJoyY.FormattingEnabled = True
        Me.ComboBoxJoyY.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxJoyY.Location = New System.Drawing.Point(31, 75)
        Me.ComboBoxJoyY.Name = "ComboBoxJoyY"
        Me.ComboBoxJoyY.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxJoyY.TabIndex = 78
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 78)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 13)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "Y"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 459)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtTx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCloseCom)
        Me.Controls.Add(Me.btnOpenCom)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MainForm"
        Me.Text = "???"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBaudrate As System.Windows.Forms.TextBox
    Friend WithEvents btnCloseCom As System.Windows.Forms.Button
    Friend WithEvents btnOpenCom As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar8 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar7 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar6 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar5 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar4 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar3 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar2 As System.Windows.Forms.VScrollBar
    Friend WithEvents CheckBoxPositvePPM As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents txtTx As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TmrSendData As System.Windows.Forms.Timer
    Friend WithEvents cbJoystickActive As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbCycleTime As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents VScrollBar1_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBar8_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBar7_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBar6_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBar5_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBar4_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBar3_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBar2_Offset As System.Windows.Forms.VScrollBar
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VScrollBarJoyX As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBarJoyY As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBarJoyZ As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBarJoyRx As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBarJoyRy As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBarJoyRz As System.Windows.Forms.VScrollBar
    Friend WithEvents ComboBoxJoyX As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxJoyRz As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJoyRy As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJoyRx As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJoyZ As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJoyY As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Initialize As System.Windows.Forms.Button
    Friend WithEvents VScrollBarJoyEx2 As System.Windows.Forms.VScrollBar
    Friend WithEvents VScrollBarJoyEx1 As System.Windows.Forms.VScrollBar
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJoyE2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJoyE1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cbJoystickToPPMChannelActive As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxButton1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxButton8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxButton6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxButton3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxButton7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxButton5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxButton2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxButton4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPulseRangeExtension As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxChannels As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label

End Class
