Partial Class MixerForm
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxName8 = New System.Windows.Forms.TextBox
        Me.TextBoxName7 = New System.Windows.Forms.TextBox
        Me.TextBoxName6 = New System.Windows.Forms.TextBox
        Me.TextBoxName5 = New System.Windows.Forms.TextBox
        Me.TextBoxName4 = New System.Windows.Forms.TextBox
        Me.TextBoxName3 = New System.Windows.Forms.TextBox
        Me.TextBoxName2 = New System.Windows.Forms.TextBox
        Me.TextBoxName1 = New System.Windows.Forms.TextBox
        Me.CheckBoxInvertE2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxInvertE1 = New System.Windows.Forms.CheckBox
        Me.CheckBoxInvertRz = New System.Windows.Forms.CheckBox
        Me.CheckBoxInvertRy = New System.Windows.Forms.CheckBox
        Me.CheckBoxInvertRx = New System.Windows.Forms.CheckBox
        Me.CheckBoxInvertZ = New System.Windows.Forms.CheckBox
        Me.CheckBoxInvertY = New System.Windows.Forms.CheckBox
        Me.CheckBoxInvertX = New System.Windows.Forms.CheckBox
        Me.ComboBoxPlusE2 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBoxPlusRx = New System.Windows.Forms.ComboBox
        Me.ComboBoxPlusRz = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBoxPlusY = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.ComboBoxPlusE1 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.ComboBoxPlusZ = New System.Windows.Forms.ComboBox
        Me.ComboBoxPlusRy = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.ComboBoxPlusX = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusE2 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusRx = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusRz = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusY = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusE1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusZ = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusRy = New System.Windows.Forms.ComboBox
        Me.ComboBoxMinusX = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetE2 = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetRx = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetRz = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetY = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetE1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetZ = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetRy = New System.Windows.Forms.ComboBox
        Me.ComboBoxResetX = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbSensE2 = New System.Windows.Forms.TextBox
        Me.tbSensRx = New System.Windows.Forms.TextBox
        Me.tbSensRz = New System.Windows.Forms.TextBox
        Me.tbSensY = New System.Windows.Forms.TextBox
        Me.tbSensE1 = New System.Windows.Forms.TextBox
        Me.tbSensZ = New System.Windows.Forms.TextBox
        Me.tbSensRy = New System.Windows.Forms.TextBox
        Me.tbSensX = New System.Windows.Forms.TextBox
        Me.tbDestPosE2 = New System.Windows.Forms.TextBox
        Me.tbDestPosRx = New System.Windows.Forms.TextBox
        Me.tbDestPosRz = New System.Windows.Forms.TextBox
        Me.tbDestPosY = New System.Windows.Forms.TextBox
        Me.tbDestPosE1 = New System.Windows.Forms.TextBox
        Me.tbDestPosZ = New System.Windows.Forms.TextBox
        Me.tbDestPosRy = New System.Windows.Forms.TextBox
        Me.tbDestPosX = New System.Windows.Forms.TextBox
        Me.tbResetPosE2 = New System.Windows.Forms.TextBox
        Me.tbResetPosRx = New System.Windows.Forms.TextBox
        Me.tbResetPosRz = New System.Windows.Forms.TextBox
        Me.tbResetPosY = New System.Windows.Forms.TextBox
        Me.tbResetPosE1 = New System.Windows.Forms.TextBox
        Me.tbResetPosZ = New System.Windows.Forms.TextBox
        Me.tbResetPosRy = New System.Windows.Forms.TextBox
        Me.tbResetPosX = New System.Windows.Forms.TextBox
        Me.tbMiddleE2 = New System.Windows.Forms.TextBox
        Me.tbMiddleRx = New System.Windows.Forms.TextBox
        Me.tbMiddleRz = New System.Windows.Forms.TextBox
        Me.tbMiddleY = New System.Windows.Forms.TextBox
        Me.tbMiddleE1 = New System.Windows.Forms.TextBox
        Me.tbMiddleZ = New System.Windows.Forms.TextBox
        Me.tbMiddleRy = New System.Windows.Forms.TextBox
        Me.tbMiddleX = New System.Windows.Forms.TextBox
        Me.ComboBoxTypeE2 = New System.Windows.Forms.ComboBox
        Me.ComboBoxTypeRx = New System.Windows.Forms.ComboBox
        Me.ComboBoxTypeRz = New System.Windows.Forms.ComboBox
        Me.ComboBoxTypeY = New System.Windows.Forms.ComboBox
        Me.ComboBoxTypeE1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxTypeZ = New System.Windows.Forms.ComboBox
        Me.ComboBoxTypeRy = New System.Windows.Forms.ComboBox
        Me.ComboBoxTypeX = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.VScrollBarMixX = New System.Windows.Forms.VScrollBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.VScrollBarMixEx2 = New System.Windows.Forms.VScrollBar
        Me.VScrollBarMixEx1 = New System.Windows.Forms.VScrollBar
        Me.VScrollBarMixRz = New System.Windows.Forms.VScrollBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.VScrollBarMixRy = New System.Windows.Forms.VScrollBar
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.VScrollBarMixRx = New System.Windows.Forms.VScrollBar
        Me.Label18 = New System.Windows.Forms.Label
        Me.VScrollBarMixZ = New System.Windows.Forms.VScrollBar
        Me.VScrollBarMixY = New System.Windows.Forms.VScrollBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxName8)
        Me.GroupBox1.Controls.Add(Me.TextBoxName7)
        Me.GroupBox1.Controls.Add(Me.TextBoxName6)
        Me.GroupBox1.Controls.Add(Me.TextBoxName5)
        Me.GroupBox1.Controls.Add(Me.TextBoxName4)
        Me.GroupBox1.Controls.Add(Me.TextBoxName3)
        Me.GroupBox1.Controls.Add(Me.TextBoxName2)
        Me.GroupBox1.Controls.Add(Me.TextBoxName1)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertE2)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertE1)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertRz)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertRy)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertRx)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertZ)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertY)
        Me.GroupBox1.Controls.Add(Me.CheckBoxInvertX)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusE2)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusRx)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusRz)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusY)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusE1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusZ)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusRy)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPlusX)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusE2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusRx)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusRz)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusY)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusE1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusZ)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusRy)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMinusX)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetE2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetRx)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetRz)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetY)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetE1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetZ)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetRy)
        Me.GroupBox1.Controls.Add(Me.ComboBoxResetX)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.tbSensE2)
        Me.GroupBox1.Controls.Add(Me.tbSensRx)
        Me.GroupBox1.Controls.Add(Me.tbSensRz)
        Me.GroupBox1.Controls.Add(Me.tbSensY)
        Me.GroupBox1.Controls.Add(Me.tbSensE1)
        Me.GroupBox1.Controls.Add(Me.tbSensZ)
        Me.GroupBox1.Controls.Add(Me.tbSensRy)
        Me.GroupBox1.Controls.Add(Me.tbSensX)
        Me.GroupBox1.Controls.Add(Me.tbDestPosE2)
        Me.GroupBox1.Controls.Add(Me.tbDestPosRx)
        Me.GroupBox1.Controls.Add(Me.tbDestPosRz)
        Me.GroupBox1.Controls.Add(Me.tbDestPosY)
        Me.GroupBox1.Controls.Add(Me.tbDestPosE1)
        Me.GroupBox1.Controls.Add(Me.tbDestPosZ)
        Me.GroupBox1.Controls.Add(Me.tbDestPosRy)
        Me.GroupBox1.Controls.Add(Me.tbDestPosX)
        Me.GroupBox1.Controls.Add(Me.tbResetPosE2)
        Me.GroupBox1.Controls.Add(Me.tbResetPosRx)
        Me.GroupBox1.Controls.Add(Me.tbResetPosRz)
        Me.GroupBox1.Controls.Add(Me.tbResetPosY)
        Me.GroupBox1.Controls.Add(Me.tbResetPosE1)
        Me.GroupBox1.Controls.Add(Me.tbResetPosZ)
        Me.GroupBox1.Controls.Add(Me.tbResetPosRy)
        Me.GroupBox1.Controls.Add(Me.tbResetPosX)
        Me.GroupBox1.Controls.Add(Me.tbMiddleE2)
        Me.GroupBox1.Controls.Add(Me.tbMiddleRx)
        Me.GroupBox1.Controls.Add(Me.tbMiddleRz)
        Me.GroupBox1.Controls.Add(Me.tbMiddleY)
        Me.GroupBox1.Controls.Add(Me.tbMiddleE1)
        Me.GroupBox1.Controls.Add(Me.tbMiddleZ)
        Me.GroupBox1.Controls.Add(Me.tbMiddleRy)
        Me.GroupBox1.Controls.Add(Me.tbMiddleX)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeE2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeRx)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeRz)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeY)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeE1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeZ)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeRy)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTypeX)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(669, 230)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "(3) Mixer"
        '
        'TextBoxName8
        '
        Me.TextBoxName8.Location = New System.Drawing.Point(33, 195)
        Me.TextBoxName8.Name = "TextBoxName8"
        Me.TextBoxName8.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName8.TabIndex = 86
        '
        'TextBoxName7
        '
        Me.TextBoxName7.Location = New System.Drawing.Point(33, 173)
        Me.TextBoxName7.Name = "TextBoxName7"
        Me.TextBoxName7.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName7.TabIndex = 86
        '
        'TextBoxName6
        '
        Me.TextBoxName6.Location = New System.Drawing.Point(33, 151)
        Me.TextBoxName6.Name = "TextBoxName6"
        Me.TextBoxName6.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName6.TabIndex = 86
        '
        'TextBoxName5
        '
        Me.TextBoxName5.Location = New System.Drawing.Point(33, 129)
        Me.TextBoxName5.Name = "TextBoxName5"
        Me.TextBoxName5.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName5.TabIndex = 86
        '
        'TextBoxName4
        '
        Me.TextBoxName4.Location = New System.Drawing.Point(33, 107)
        Me.TextBoxName4.Name = "TextBoxName4"
        Me.TextBoxName4.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName4.TabIndex = 86
        '
        'TextBoxName3
        '
        Me.TextBoxName3.Location = New System.Drawing.Point(33, 85)
        Me.TextBoxName3.Name = "TextBoxName3"
        Me.TextBoxName3.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName3.TabIndex = 86
        '
        'TextBoxName2
        '
        Me.TextBoxName2.Location = New System.Drawing.Point(33, 63)
        Me.TextBoxName2.Name = "TextBoxName2"
        Me.TextBoxName2.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName2.TabIndex = 86
        '
        'TextBoxName1
        '
        Me.TextBoxName1.Location = New System.Drawing.Point(33, 41)
        Me.TextBoxName1.Name = "TextBoxName1"
        Me.TextBoxName1.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxName1.TabIndex = 86
        '
        'CheckBoxInvertE2
        '
        Me.CheckBoxInvertE2.AutoSize = True
        Me.CheckBoxInvertE2.Location = New System.Drawing.Point(638, 204)
        Me.CheckBoxInvertE2.Name = "CheckBoxInvertE2"
        Me.CheckBoxInvertE2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertE2.TabIndex = 85
        Me.CheckBoxInvertE2.UseVisualStyleBackColor = True
        '
        'CheckBoxInvertE1
        '
        Me.CheckBoxInvertE1.AutoSize = True
        Me.CheckBoxInvertE1.Location = New System.Drawing.Point(638, 180)
        Me.CheckBoxInvertE1.Name = "CheckBoxInvertE1"
        Me.CheckBoxInvertE1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertE1.TabIndex = 84
        Me.CheckBoxInvertE1.UseVisualStyleBackColor = True
        '
        'CheckBoxInvertRz
        '
        Me.CheckBoxInvertRz.AutoSize = True
        Me.CheckBoxInvertRz.Location = New System.Drawing.Point(638, 157)
        Me.CheckBoxInvertRz.Name = "CheckBoxInvertRz"
        Me.CheckBoxInvertRz.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertRz.TabIndex = 85
        Me.CheckBoxInvertRz.UseVisualStyleBackColor = True
        '
        'CheckBoxInvertRy
        '
        Me.CheckBoxInvertRy.AutoSize = True
        Me.CheckBoxInvertRy.Location = New System.Drawing.Point(638, 133)
        Me.CheckBoxInvertRy.Name = "CheckBoxInvertRy"
        Me.CheckBoxInvertRy.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertRy.TabIndex = 84
        Me.CheckBoxInvertRy.UseVisualStyleBackColor = True
        '
        'CheckBoxInvertRx
        '
        Me.CheckBoxInvertRx.AutoSize = True
        Me.CheckBoxInvertRx.Location = New System.Drawing.Point(638, 110)
        Me.CheckBoxInvertRx.Name = "CheckBoxInvertRx"
        Me.CheckBoxInvertRx.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertRx.TabIndex = 83
        Me.CheckBoxInvertRx.UseVisualStyleBackColor = True
        '
        'CheckBoxInvertZ
        '
        Me.CheckBoxInvertZ.AutoSize = True
        Me.CheckBoxInvertZ.Location = New System.Drawing.Point(638, 89)
        Me.CheckBoxInvertZ.Name = "CheckBoxInvertZ"
        Me.CheckBoxInvertZ.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertZ.TabIndex = 82
        Me.CheckBoxInvertZ.UseVisualStyleBackColor = True
        '
        'CheckBoxInvertY
        '
        Me.CheckBoxInvertY.AutoSize = True
        Me.CheckBoxInvertY.Location = New System.Drawing.Point(638, 68)
        Me.CheckBoxInvertY.Name = "CheckBoxInvertY"
        Me.CheckBoxInvertY.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertY.TabIndex = 81
        Me.CheckBoxInvertY.UseVisualStyleBackColor = True
        '
        'CheckBoxInvertX
        '
        Me.CheckBoxInvertX.AutoSize = True
        Me.CheckBoxInvertX.Location = New System.Drawing.Point(638, 46)
        Me.CheckBoxInvertX.Name = "CheckBoxInvertX"
        Me.CheckBoxInvertX.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertX.TabIndex = 80
        Me.CheckBoxInvertX.UseVisualStyleBackColor = True
        '
        'ComboBoxPlusE2
        '
        Me.ComboBoxPlusE2.FormattingEnabled = True
        Me.ComboBoxPlusE2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusE2.Location = New System.Drawing.Point(573, 196)
        Me.ComboBoxPlusE2.Name = "ComboBoxPlusE2"
        Me.ComboBoxPlusE2.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusE2.TabIndex = 79
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "X"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 13)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "Y"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(-584, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 13)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "Z"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 13)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Z"
        '
        'ComboBoxPlusRx
        '
        Me.ComboBoxPlusRx.FormattingEnabled = True
        Me.ComboBoxPlusRx.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusRx.Location = New System.Drawing.Point(573, 108)
        Me.ComboBoxPlusRx.Name = "ComboBoxPlusRx"
        Me.ComboBoxPlusRx.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusRx.TabIndex = 79
        '
        'ComboBoxPlusRz
        '
        Me.ComboBoxPlusRz.FormattingEnabled = True
        Me.ComboBoxPlusRz.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusRz.Location = New System.Drawing.Point(573, 152)
        Me.ComboBoxPlusRz.Name = "ComboBoxPlusRz"
        Me.ComboBoxPlusRz.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusRz.TabIndex = 79
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 13)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Rx"
        '
        'ComboBoxPlusY
        '
        Me.ComboBoxPlusY.FormattingEnabled = True
        Me.ComboBoxPlusY.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusY.Location = New System.Drawing.Point(573, 64)
        Me.ComboBoxPlusY.Name = "ComboBoxPlusY"
        Me.ComboBoxPlusY.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusY.TabIndex = 79
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 198)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 13)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "E2"
        '
        'ComboBoxPlusE1
        '
        Me.ComboBoxPlusE1.FormattingEnabled = True
        Me.ComboBoxPlusE1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusE1.Location = New System.Drawing.Point(573, 174)
        Me.ComboBoxPlusE1.Name = "ComboBoxPlusE1"
        Me.ComboBoxPlusE1.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusE1.TabIndex = 79
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(7, 132)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "Ry"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 177)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 59
        Me.Label22.Text = "E1"
        '
        'ComboBoxPlusZ
        '
        Me.ComboBoxPlusZ.FormattingEnabled = True
        Me.ComboBoxPlusZ.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusZ.Location = New System.Drawing.Point(573, 86)
        Me.ComboBoxPlusZ.Name = "ComboBoxPlusZ"
        Me.ComboBoxPlusZ.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusZ.TabIndex = 79
        '
        'ComboBoxPlusRy
        '
        Me.ComboBoxPlusRy.FormattingEnabled = True
        Me.ComboBoxPlusRy.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusRy.Location = New System.Drawing.Point(573, 130)
        Me.ComboBoxPlusRy.Name = "ComboBoxPlusRy"
        Me.ComboBoxPlusRy.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusRy.TabIndex = 79
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 155)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "Rz"
        '
        'ComboBoxPlusX
        '
        Me.ComboBoxPlusX.FormattingEnabled = True
        Me.ComboBoxPlusX.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxPlusX.Location = New System.Drawing.Point(573, 42)
        Me.ComboBoxPlusX.Name = "ComboBoxPlusX"
        Me.ComboBoxPlusX.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxPlusX.TabIndex = 79
        '
        'ComboBoxMinusE2
        '
        Me.ComboBoxMinusE2.FormattingEnabled = True
        Me.ComboBoxMinusE2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusE2.Location = New System.Drawing.Point(518, 196)
        Me.ComboBoxMinusE2.Name = "ComboBoxMinusE2"
        Me.ComboBoxMinusE2.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusE2.TabIndex = 79
        '
        'ComboBoxMinusRx
        '
        Me.ComboBoxMinusRx.FormattingEnabled = True
        Me.ComboBoxMinusRx.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusRx.Location = New System.Drawing.Point(518, 108)
        Me.ComboBoxMinusRx.Name = "ComboBoxMinusRx"
        Me.ComboBoxMinusRx.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusRx.TabIndex = 79
        '
        'ComboBoxMinusRz
        '
        Me.ComboBoxMinusRz.FormattingEnabled = True
        Me.ComboBoxMinusRz.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusRz.Location = New System.Drawing.Point(518, 152)
        Me.ComboBoxMinusRz.Name = "ComboBoxMinusRz"
        Me.ComboBoxMinusRz.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusRz.TabIndex = 79
        '
        'ComboBoxMinusY
        '
        Me.ComboBoxMinusY.FormattingEnabled = True
        Me.ComboBoxMinusY.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusY.Location = New System.Drawing.Point(518, 64)
        Me.ComboBoxMinusY.Name = "ComboBoxMinusY"
        Me.ComboBoxMinusY.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusY.TabIndex = 79
        '
        'ComboBoxMinusE1
        '
        Me.ComboBoxMinusE1.FormattingEnabled = True
        Me.ComboBoxMinusE1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusE1.Location = New System.Drawing.Point(518, 174)
        Me.ComboBoxMinusE1.Name = "ComboBoxMinusE1"
        Me.ComboBoxMinusE1.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusE1.TabIndex = 79
        '
        'ComboBoxMinusZ
        '
        Me.ComboBoxMinusZ.FormattingEnabled = True
        Me.ComboBoxMinusZ.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusZ.Location = New System.Drawing.Point(518, 86)
        Me.ComboBoxMinusZ.Name = "ComboBoxMinusZ"
        Me.ComboBoxMinusZ.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusZ.TabIndex = 79
        '
        'ComboBoxMinusRy
        '
        Me.ComboBoxMinusRy.FormattingEnabled = True
        Me.ComboBoxMinusRy.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusRy.Location = New System.Drawing.Point(518, 130)
        Me.ComboBoxMinusRy.Name = "ComboBoxMinusRy"
        Me.ComboBoxMinusRy.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusRy.TabIndex = 79
        '
        'ComboBoxMinusX
        '
        Me.ComboBoxMinusX.FormattingEnabled = True
        Me.ComboBoxMinusX.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxMinusX.Location = New System.Drawing.Point(518, 42)
        Me.ComboBoxMinusX.Name = "ComboBoxMinusX"
        Me.ComboBoxMinusX.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxMinusX.TabIndex = 79
        '
        'ComboBoxResetE2
        '
        Me.ComboBoxResetE2.FormattingEnabled = True
        Me.ComboBoxResetE2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetE2.Location = New System.Drawing.Point(335, 196)
        Me.ComboBoxResetE2.Name = "ComboBoxResetE2"
        Me.ComboBoxResetE2.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetE2.TabIndex = 79
        '
        'ComboBoxResetRx
        '
        Me.ComboBoxResetRx.FormattingEnabled = True
        Me.ComboBoxResetRx.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetRx.Location = New System.Drawing.Point(335, 108)
        Me.ComboBoxResetRx.Name = "ComboBoxResetRx"
        Me.ComboBoxResetRx.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetRx.TabIndex = 79
        '
        'ComboBoxResetRz
        '
        Me.ComboBoxResetRz.FormattingEnabled = True
        Me.ComboBoxResetRz.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetRz.Location = New System.Drawing.Point(335, 152)
        Me.ComboBoxResetRz.Name = "ComboBoxResetRz"
        Me.ComboBoxResetRz.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetRz.TabIndex = 79
        '
        'ComboBoxResetY
        '
        Me.ComboBoxResetY.FormattingEnabled = True
        Me.ComboBoxResetY.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetY.Location = New System.Drawing.Point(335, 64)
        Me.ComboBoxResetY.Name = "ComboBoxResetY"
        Me.ComboBoxResetY.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetY.TabIndex = 79
        '
        'ComboBoxResetE1
        '
        Me.ComboBoxResetE1.FormattingEnabled = True
        Me.ComboBoxResetE1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetE1.Location = New System.Drawing.Point(335, 174)
        Me.ComboBoxResetE1.Name = "ComboBoxResetE1"
        Me.ComboBoxResetE1.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetE1.TabIndex = 79
        '
        'ComboBoxResetZ
        '
        Me.ComboBoxResetZ.FormattingEnabled = True
        Me.ComboBoxResetZ.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetZ.Location = New System.Drawing.Point(335, 86)
        Me.ComboBoxResetZ.Name = "ComboBoxResetZ"
        Me.ComboBoxResetZ.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetZ.TabIndex = 79
        '
        'ComboBoxResetRy
        '
        Me.ComboBoxResetRy.FormattingEnabled = True
        Me.ComboBoxResetRy.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetRy.Location = New System.Drawing.Point(335, 130)
        Me.ComboBoxResetRy.Name = "ComboBoxResetRy"
        Me.ComboBoxResetRy.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetRy.TabIndex = 79
        '
        'ComboBoxResetX
        '
        Me.ComboBoxResetX.FormattingEnabled = True
        Me.ComboBoxResetX.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxResetX.Location = New System.Drawing.Point(335, 42)
        Me.ComboBoxResetX.Name = "ComboBoxResetX"
        Me.ComboBoxResetX.Size = New System.Drawing.Size(49, 21)
        Me.ComboBoxResetX.TabIndex = 79
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(275, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Sens"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(629, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Invert"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(576, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Button +"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(465, 13)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Des. Pos"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(403, 26)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(55, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "[0; 16374]"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(465, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "[0; 1000]"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(521, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Button -"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(328, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Reset Button"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(403, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Reset Pos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Middle Pos"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(30, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(136, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Type"
        '
        'tbSensE2
        '
        Me.tbSensE2.Location = New System.Drawing.Point(269, 195)
        Me.tbSensE2.Name = "tbSensE2"
        Me.tbSensE2.Size = New System.Drawing.Size(50, 20)
        Me.tbSensE2.TabIndex = 1
        Me.tbSensE2.Text = "10"
        '
        'tbSensRx
        '
        Me.tbSensRx.Location = New System.Drawing.Point(269, 107)
        Me.tbSensRx.Name = "tbSensRx"
        Me.tbSensRx.Size = New System.Drawing.Size(50, 20)
        Me.tbSensRx.TabIndex = 1
        Me.tbSensRx.Text = "10"
        '
        'tbSensRz
        '
        Me.tbSensRz.Location = New System.Drawing.Point(269, 151)
        Me.tbSensRz.Name = "tbSensRz"
        Me.tbSensRz.Size = New System.Drawing.Size(50, 20)
        Me.tbSensRz.TabIndex = 1
        Me.tbSensRz.Text = "10"
        '
        'tbSensY
        '
        Me.tbSensY.Location = New System.Drawing.Point(269, 63)
        Me.tbSensY.Name = "tbSensY"
        Me.tbSensY.Size = New System.Drawing.Size(50, 20)
        Me.tbSensY.TabIndex = 1
        Me.tbSensY.Text = "10"
        '
        'tbSensE1
        '
        Me.tbSensE1.Location = New System.Drawing.Point(269, 173)
        Me.tbSensE1.Name = "tbSensE1"
        Me.tbSensE1.Size = New System.Drawing.Size(50, 20)
        Me.tbSensE1.TabIndex = 1
        Me.tbSensE1.Text = "10"
        '
        'tbSensZ
        '
        Me.tbSensZ.Location = New System.Drawing.Point(269, 85)
        Me.tbSensZ.Name = "tbSensZ"
        Me.tbSensZ.Size = New System.Drawing.Size(50, 20)
        Me.tbSensZ.TabIndex = 1
        Me.tbSensZ.Text = "10"
        '
        'tbSensRy
        '
        Me.tbSensRy.Location = New System.Drawing.Point(269, 129)
        Me.tbSensRy.Name = "tbSensRy"
        Me.tbSensRy.Size = New System.Drawing.Size(50, 20)
        Me.tbSensRy.TabIndex = 1
        Me.tbSensRy.Text = "10"
        '
        'tbSensX
        '
        Me.tbSensX.Location = New System.Drawing.Point(269, 41)
        Me.tbSensX.Name = "tbSensX"
        Me.tbSensX.Size = New System.Drawing.Size(50, 20)
        Me.tbSensX.TabIndex = 1
        Me.tbSensX.Text = "10"
        '
        'tbDestPosE2
        '
        Me.tbDestPosE2.Location = New System.Drawing.Point(462, 196)
        Me.tbDestPosE2.Name = "tbDestPosE2"
        Me.tbDestPosE2.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosE2.TabIndex = 1
        Me.tbDestPosE2.Text = "500"
        '
        'tbDestPosRx
        '
        Me.tbDestPosRx.Location = New System.Drawing.Point(462, 108)
        Me.tbDestPosRx.Name = "tbDestPosRx"
        Me.tbDestPosRx.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosRx.TabIndex = 1
        Me.tbDestPosRx.Text = "500"
        '
        'tbDestPosRz
        '
        Me.tbDestPosRz.Location = New System.Drawing.Point(462, 152)
        Me.tbDestPosRz.Name = "tbDestPosRz"
        Me.tbDestPosRz.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosRz.TabIndex = 1
        Me.tbDestPosRz.Text = "500"
        '
        'tbDestPosY
        '
        Me.tbDestPosY.Location = New System.Drawing.Point(462, 64)
        Me.tbDestPosY.Name = "tbDestPosY"
        Me.tbDestPosY.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosY.TabIndex = 1
        Me.tbDestPosY.Text = "500"
        '
        'tbDestPosE1
        '
        Me.tbDestPosE1.Location = New System.Drawing.Point(462, 174)
        Me.tbDestPosE1.Name = "tbDestPosE1"
        Me.tbDestPosE1.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosE1.TabIndex = 1
        Me.tbDestPosE1.Text = "500"
        '
        'tbDestPosZ
        '
        Me.tbDestPosZ.Location = New System.Drawing.Point(462, 86)
        Me.tbDestPosZ.Name = "tbDestPosZ"
        Me.tbDestPosZ.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosZ.TabIndex = 1
        Me.tbDestPosZ.Text = "500"
        '
        'tbDestPosRy
        '
        Me.tbDestPosRy.Location = New System.Drawing.Point(462, 130)
        Me.tbDestPosRy.Name = "tbDestPosRy"
        Me.tbDestPosRy.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosRy.TabIndex = 1
        Me.tbDestPosRy.Text = "500"
        '
        'tbDestPosX
        '
        Me.tbDestPosX.Location = New System.Drawing.Point(462, 42)
        Me.tbDestPosX.Name = "tbDestPosX"
        Me.tbDestPosX.Size = New System.Drawing.Size(50, 20)
        Me.tbDestPosX.TabIndex = 1
        Me.tbDestPosX.Text = "500"
        '
        'tbResetPosE2
        '
        Me.tbResetPosE2.Location = New System.Drawing.Point(406, 196)
        Me.tbResetPosE2.Name = "tbResetPosE2"
        Me.tbResetPosE2.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosE2.TabIndex = 1
        Me.tbResetPosE2.Text = "8192"
        '
        'tbResetPosRx
        '
        Me.tbResetPosRx.Location = New System.Drawing.Point(406, 108)
        Me.tbResetPosRx.Name = "tbResetPosRx"
        Me.tbResetPosRx.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosRx.TabIndex = 1
        Me.tbResetPosRx.Text = "8192"
        '
        'tbResetPosRz
        '
        Me.tbResetPosRz.Location = New System.Drawing.Point(406, 152)
        Me.tbResetPosRz.Name = "tbResetPosRz"
        Me.tbResetPosRz.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosRz.TabIndex = 1
        Me.tbResetPosRz.Text = "8192"
        '
        'tbResetPosY
        '
        Me.tbResetPosY.Location = New System.Drawing.Point(406, 64)
        Me.tbResetPosY.Name = "tbResetPosY"
        Me.tbResetPosY.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosY.TabIndex = 1
        Me.tbResetPosY.Text = "8192"
        '
        'tbResetPosE1
        '
        Me.tbResetPosE1.Location = New System.Drawing.Point(406, 174)
        Me.tbResetPosE1.Name = "tbResetPosE1"
        Me.tbResetPosE1.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosE1.TabIndex = 1
        Me.tbResetPosE1.Text = "8192"
        '
        'tbResetPosZ
        '
        Me.tbResetPosZ.Location = New System.Drawing.Point(406, 86)
        Me.tbResetPosZ.Name = "tbResetPosZ"
        Me.tbResetPosZ.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosZ.TabIndex = 1
        Me.tbResetPosZ.Text = "8192"
        '
        'tbResetPosRy
        '
        Me.tbResetPosRy.Location = New System.Drawing.Point(406, 130)
        Me.tbResetPosRy.Name = "tbResetPosRy"
        Me.tbResetPosRy.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosRy.TabIndex = 1
        Me.tbResetPosRy.Text = "8192"
        '
        'tbResetPosX
        '
        Me.tbResetPosX.Location = New System.Drawing.Point(406, 42)
        Me.tbResetPosX.Name = "tbResetPosX"
        Me.tbResetPosX.Size = New System.Drawing.Size(50, 20)
        Me.tbResetPosX.TabIndex = 1
        Me.tbResetPosX.Text = "8192"
        '
        'tbMiddleE2
        '
        Me.tbMiddleE2.Location = New System.Drawing.Point(213, 196)
        Me.tbMiddleE2.Name = "tbMiddleE2"
        Me.tbMiddleE2.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleE2.TabIndex = 1
        Me.tbMiddleE2.Text = "8192"
        '
        'tbMiddleRx
        '
        Me.tbMiddleRx.Location = New System.Drawing.Point(213, 108)
        Me.tbMiddleRx.Name = "tbMiddleRx"
        Me.tbMiddleRx.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleRx.TabIndex = 1
        Me.tbMiddleRx.Text = "8192"
        '
        'tbMiddleRz
        '
        Me.tbMiddleRz.Location = New System.Drawing.Point(213, 152)
        Me.tbMiddleRz.Name = "tbMiddleRz"
        Me.tbMiddleRz.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleRz.TabIndex = 1
        Me.tbMiddleRz.Text = "8192"
        '
        'tbMiddleY
        '
        Me.tbMiddleY.Location = New System.Drawing.Point(213, 64)
        Me.tbMiddleY.Name = "tbMiddleY"
        Me.tbMiddleY.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleY.TabIndex = 1
        Me.tbMiddleY.Text = "8192"
        '
        'tbMiddleE1
        '
        Me.tbMiddleE1.Location = New System.Drawing.Point(213, 174)
        Me.tbMiddleE1.Name = "tbMiddleE1"
        Me.tbMiddleE1.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleE1.TabIndex = 1
        Me.tbMiddleE1.Text = "8192"
        '
        'tbMiddleZ
        '
        Me.tbMiddleZ.Location = New System.Drawing.Point(213, 86)
        Me.tbMiddleZ.Name = "tbMiddleZ"
        Me.tbMiddleZ.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleZ.TabIndex = 1
        Me.tbMiddleZ.Text = "8192"
        '
        'tbMiddleRy
        '
        Me.tbMiddleRy.Location = New System.Drawing.Point(213, 130)
        Me.tbMiddleRy.Name = "tbMiddleRy"
        Me.tbMiddleRy.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleRy.TabIndex = 1
        Me.tbMiddleRy.Text = "8192"
        '
        'tbMiddleX
        '
        Me.tbMiddleX.Location = New System.Drawing.Point(213, 42)
        Me.tbMiddleX.Name = "tbMiddleX"
        Me.tbMiddleX.Size = New System.Drawing.Size(50, 20)
        Me.tbMiddleX.TabIndex = 1
        Me.tbMiddleX.Text = "8192"
        '
        'ComboBoxTypeE2
        '
        Me.ComboBoxTypeE2.FormattingEnabled = True
        Me.ComboBoxTypeE2.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeE2.Location = New System.Drawing.Point(139, 195)
        Me.ComboBoxTypeE2.Name = "ComboBoxTypeE2"
        Me.ComboBoxTypeE2.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeE2.TabIndex = 0
        '
        'ComboBoxTypeRx
        '
        Me.ComboBoxTypeRx.FormattingEnabled = True
        Me.ComboBoxTypeRx.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeRx.Location = New System.Drawing.Point(139, 107)
        Me.ComboBoxTypeRx.Name = "ComboBoxTypeRx"
        Me.ComboBoxTypeRx.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeRx.TabIndex = 0
        '
        'ComboBoxTypeRz
        '
        Me.ComboBoxTypeRz.FormattingEnabled = True
        Me.ComboBoxTypeRz.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeRz.Location = New System.Drawing.Point(139, 151)
        Me.ComboBoxTypeRz.Name = "ComboBoxTypeRz"
        Me.ComboBoxTypeRz.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeRz.TabIndex = 0
        '
        'ComboBoxTypeY
        '
        Me.ComboBoxTypeY.FormattingEnabled = True
        Me.ComboBoxTypeY.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeY.Location = New System.Drawing.Point(139, 63)
        Me.ComboBoxTypeY.Name = "ComboBoxTypeY"
        Me.ComboBoxTypeY.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeY.TabIndex = 0
        '
        'ComboBoxTypeE1
        '
        Me.ComboBoxTypeE1.FormattingEnabled = True
        Me.ComboBoxTypeE1.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeE1.Location = New System.Drawing.Point(139, 173)
        Me.ComboBoxTypeE1.Name = "ComboBoxTypeE1"
        Me.ComboBoxTypeE1.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeE1.TabIndex = 0
        '
        'ComboBoxTypeZ
        '
        Me.ComboBoxTypeZ.FormattingEnabled = True
        Me.ComboBoxTypeZ.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeZ.Location = New System.Drawing.Point(139, 85)
        Me.ComboBoxTypeZ.Name = "ComboBoxTypeZ"
        Me.ComboBoxTypeZ.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeZ.TabIndex = 0
        '
        'ComboBoxTypeRy
        '
        Me.ComboBoxTypeRy.FormattingEnabled = True
        Me.ComboBoxTypeRy.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeRy.Location = New System.Drawing.Point(139, 129)
        Me.ComboBoxTypeRy.Name = "ComboBoxTypeRy"
        Me.ComboBoxTypeRy.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeRy.TabIndex = 0
        '
        'ComboBoxTypeX
        '
        Me.ComboBoxTypeX.FormattingEnabled = True
        Me.ComboBoxTypeX.Items.AddRange(New Object() {"1:1", "Integrator", "InputField", "Button", "Manual", "Expo"})
        Me.ComboBoxTypeX.Location = New System.Drawing.Point(139, 41)
        Me.ComboBoxTypeX.Name = "ComboBoxTypeX"
        Me.ComboBoxTypeX.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxTypeX.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixX)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixEx2)
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixEx1)
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixRz)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixRy)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixRx)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixZ)
        Me.GroupBox4.Controls.Add(Me.VScrollBarMixY)
        Me.GroupBox4.Location = New System.Drawing.Point(687, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(173, 230)
        Me.GroupBox4.TabIndex = 80
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "(4) Mixed Axes"
        '
        'VScrollBarMixX
        '
        Me.VScrollBarMixX.Location = New System.Drawing.Point(13, 23)
        Me.VScrollBarMixX.Maximum = 16383
        Me.VScrollBarMixX.Name = "VScrollBarMixX"
        Me.VScrollBarMixX.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixX.TabIndex = 55
        Me.VScrollBarMixX.Value = 8192
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "X"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Y"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(52, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Z"
        '
        'VScrollBarMixEx2
        '
        Me.VScrollBarMixEx2.Location = New System.Drawing.Point(141, 23)
        Me.VScrollBarMixEx2.Maximum = 16383
        Me.VScrollBarMixEx2.Name = "VScrollBarMixEx2"
        Me.VScrollBarMixEx2.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixEx2.TabIndex = 55
        Me.VScrollBarMixEx2.Value = 8192
        '
        'VScrollBarMixEx1
        '
        Me.VScrollBarMixEx1.Location = New System.Drawing.Point(122, 23)
        Me.VScrollBarMixEx1.Maximum = 16383
        Me.VScrollBarMixEx1.Name = "VScrollBarMixEx1"
        Me.VScrollBarMixEx1.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixEx1.TabIndex = 55
        Me.VScrollBarMixEx1.Value = 8192
        '
        'VScrollBarMixRz
        '
        Me.VScrollBarMixRz.Location = New System.Drawing.Point(103, 23)
        Me.VScrollBarMixRz.Maximum = 16383
        Me.VScrollBarMixRz.Name = "VScrollBarMixRz"
        Me.VScrollBarMixRz.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixRz.TabIndex = 55
        Me.VScrollBarMixRz.Value = 8192
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(69, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Rx"
        '
        'VScrollBarMixRy
        '
        Me.VScrollBarMixRy.Location = New System.Drawing.Point(85, 23)
        Me.VScrollBarMixRy.Maximum = 16383
        Me.VScrollBarMixRy.Name = "VScrollBarMixRy"
        Me.VScrollBarMixRy.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixRy.TabIndex = 55
        Me.VScrollBarMixRy.Value = 8192
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(143, 200)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 13)
        Me.Label26.TabIndex = 59
        Me.Label26.Text = "E2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(86, 200)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "Ry"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(124, 200)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 13)
        Me.Label25.TabIndex = 59
        Me.Label25.Text = "E1"
        '
        'VScrollBarMixRx
        '
        Me.VScrollBarMixRx.Location = New System.Drawing.Point(67, 23)
        Me.VScrollBarMixRx.Maximum = 16383
        Me.VScrollBarMixRx.Name = "VScrollBarMixRx"
        Me.VScrollBarMixRx.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixRx.TabIndex = 55
        Me.VScrollBarMixRx.Value = 8192
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(105, 200)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 59
        Me.Label18.Text = "Rz"
        '
        'VScrollBarMixZ
        '
        Me.VScrollBarMixZ.Location = New System.Drawing.Point(49, 23)
        Me.VScrollBarMixZ.Maximum = 16383
        Me.VScrollBarMixZ.Name = "VScrollBarMixZ"
        Me.VScrollBarMixZ.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixZ.TabIndex = 55
        Me.VScrollBarMixZ.Value = 8192
        '
        'VScrollBarMixY
        '
        Me.VScrollBarMixY.Location = New System.Drawing.Point(31, 23)
        Me.VScrollBarMixY.Maximum = 16383
        Me.VScrollBarMixY.Name = "VScrollBarMixY"
        Me.VScrollBarMixY.Size = New System.Drawing.Size(19, 172)
        Me.VScrollBarMixY.TabIndex = 55
        Me.VScrollBarMixY.Value = 8192
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(214, 26)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "[0; 16374]"
        '
        'MixerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 251)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MixerForm"
        Me.Text = "Mixer"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
