''' <summary>
''' Reads a game controller through DirectInput and sends eight channel values as a 17-byte packet
''' over a serial port on each timer tick, but only when a byte changed. Each channel value is a
''' main scroll bar plus an offset scroll bar, clamped to VScrollBar1's range. Controller axes land
''' on the joystick scroll bars. After MixerForm.mixerTasks runs, writeMixedJoystickAxes2PPMChannel
''' copies MixerForm's mix scroll bars onto the channel bars that the ComboBoxJoy boxes choose. All
''' settings of both forms are read from settings.xml beside the executable at load and written back
''' at close through Settings. At load, initJoystick and setScrollbarRanges run before the saved
''' values are applied, so the saved values replace the defaults that setScrollbarRanges picks.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' Flat record of every saved control value of this form and MixerForm, written and read by
    ''' XmlSerializer through its public fields. MainForm_Load and MainForm_FormClosing copy each
    ''' field by hand, so a new setting needs a field here and a line in both methods.
    ''' </summary>
    <System.Serializable()> _
    Public Class Settings
        ''' <summary>
        ''' The chosen index plus one is the channel that writeMixedJoystickAxes2PPMChannel fills
        ''' from this axis, so 0 means channel 1.
        ''' </summary>
        Public ComboBoxJoyX_SelectedIndex As Integer
        Public ComboBoxJoyY_SelectedIndex As Integer
        Public ComboBoxJoyZ_SelectedIndex As Integer
        Public ComboBoxJoyRx_SelectedIndex As Integer
        Public ComboBoxJoyRy_SelectedIndex As Integer
        Public ComboBoxJoyRz_SelectedIndex As Integer
        Public ComboBoxJoyE1_SelectedIndex As Integer
        Public ComboBoxJoyE2_SelectedIndex As Integer

        ''' <summary>
        ''' Saved and restored as SelectedIndex values only, so reordering the items of MixerForm's
        ''' matching combo boxes changes what an existing settings.xml selects.
        ''' </summary>
        Public ComboBoxTypeX_SelectedIndex As Integer
        Public ComboBoxResetX_SelectedIndex As Integer
        Public ComboBoxMinusX_SelectedIndex As Integer
        Public ComboBoxPlusX_SelectedIndex As Integer
        Public ComboBoxTypeY_SelectedIndex As Integer
        Public ComboBoxResetY_SelectedIndex As Integer
        Public ComboBoxMinusY_SelectedIndex As Integer
        Public ComboBoxPlusY_SelectedIndex As Integer
        Public ComboBoxTypeZ_SelectedIndex As Integer
        Public ComboBoxResetZ_SelectedIndex As Integer
        Public ComboBoxMinusZ_SelectedIndex As Integer
        Public ComboBoxPlusZ_SelectedIndex As Integer
        Public ComboBoxTypeRx_SelectedIndex As Integer
        Public ComboBoxResetRx_SelectedIndex As Integer
        Public ComboBoxMinusRx_SelectedIndex As Integer
        Public ComboBoxPlusRx_SelectedIndex As Integer
        Public ComboBoxTypeRy_SelectedIndex As Integer
        Public ComboBoxResetRy_SelectedIndex As Integer
        Public ComboBoxMinusRy_SelectedIndex As Integer
        Public ComboBoxPlusRy_SelectedIndex As Integer
        Public ComboBoxTypeRz_SelectedIndex As Integer
        Public ComboBoxResetRz_SelectedIndex As Integer
        Public ComboBoxMinusRz_SelectedIndex As Integer
        Public ComboBoxPlusRz_SelectedIndex As Integer
        Public ComboBoxTypeE1_SelectedIndex As Integer
        Public ComboBoxResetE1_SelectedIndex As Integer
        Public ComboBoxMinusE1_SelectedIndex As Integer
        Public ComboBoxPlusE1_SelectedIndex As Integer
        Public ComboBoxTypeE2_SelectedIndex As Integer
        Public ComboBoxResetE2_SelectedIndex As Integer
        Public ComboBoxMinusE2_SelectedIndex As Integer
        Public ComboBoxPlusE2_SelectedIndex As Integer

        ''' <summary>
        ''' Stored as Integer although the boxes hold text: load writes the number back as decimal
        ''' text and close converts the text, so an entry is not kept exactly as typed.
        ''' </summary>
        Public tbMiddleX_Text As Integer
        Public tbMiddleY_Text As Integer
        Public tbMiddleZ_Text As Integer
        Public tbMiddleRx_Text As Integer
        Public tbMiddleRy_Text As Integer
        Public tbMiddleRz_Text As Integer
        Public tbMiddleE1_Text As Integer
        Public tbMiddleE2_Text As Integer
        Public tbSensX_Text As Integer
        Public tbSensY_Text As Integer
        Public tbSensZ_Text As Integer
        Public tbSensRx_Text As Integer
        Public tbSensRy_Text As Integer
        Public tbSensRz_Text As Integer
        Public tbSensE1_Text As Integer
        Public tbSensE2_Text As Integer
        Public tbDestPosX_Text As Integer
        Public tbDestPosY_Text As Integer
        Public tbDestPosZ_Text As Integer
        Public tbDestPosRx_Text As Integer
        Public tbDestPosRy_Text As Integer
        Public tbDestPosRz_Text As Integer
        Public tbDestPosE1_Text As Integer
        Public tbDestPosE2_Text As Integer
        Public tbResetPosX_Text As Integer
        Public tbResetPosY_Text As Integer
        Public tbResetPosZ_Text As Integer
        Public tbResetPosRx_Text As Integer
        Public tbResetPosRy_Text As Integer
        Public tbResetPosRz_Text As Integer
        Public tbResetPosE1_Text As Integer
        Public tbResetPosE2_Text As Integer
        Public CheckBoxInvertX As Boolean
        Public CheckBoxInvertY As Boolean
        Public CheckBoxInvertZ As Boolean
        Public CheckBoxInvertRx As Boolean
        Public CheckBoxInvertRy As Boolean
        Public CheckBoxInvertRz As Boolean
        Public CheckBoxInvertE1 As Boolean
        Public CheckBoxInvertE2 As Boolean
        ''' <summary>
        ''' The saved Value of MixerForm's mix scroll bars; on load it must lie within each bar's
        ''' Minimum to Maximum, or the setter throws and the rest of the restore is skipped.
        ''' </summary>
        Public VScrollBarMixX As Integer
        Public VScrollBarMixY As Integer
        Public VScrollBarMixZ As Integer
        Public VScrollBarMixRx As Integer
        Public VScrollBarMixRy As Integer
        Public VScrollBarMixRz As Integer
        Public VScrollBarMixEx1 As Integer
        Public VScrollBarMixEx2 As Integer

        ''' <summary>
        ''' Timer interval in milliseconds, read again on every tick; the text box's TextChanged
        ''' handler keeps it at 10 or more.
        ''' </summary>
        Public tbCycleTime As Integer
        ''' <summary>
        ''' SelectedIndex of ComboBoxChannels, not the channel count; TmrSendData_Tick reads the
        ''' count from the selected item on each tick.
        ''' </summary>
        Public ComboBoxChannels As Integer
        Public CheckBoxPositvePPM As Boolean
        Public CheckBoxPulseRangeExtension As Boolean

        Public TextBoxName1 As String
        Public TextBoxName2 As String
        Public TextBoxName3 As String
        Public TextBoxName4 As String
        Public TextBoxName5 As String
        Public TextBoxName6 As String
        Public TextBoxName7 As String
        Public TextBoxName8 As String

        ''' <summary>
        ''' Main value of each output channel; the value sent is this plus the matching _Offset
        ''' value, clamped to VScrollBar1's range.
        ''' </summary>
        Public VScrollBar1 As Integer
        Public VScrollBar2 As Integer
        Public VScrollBar3 As Integer
        Public VScrollBar4 As Integer
        Public VScrollBar5 As Integer
        Public VScrollBar6 As Integer
        Public VScrollBar7 As Integer
        Public VScrollBar8 As Integer
        ''' <summary>
        ''' Offsets range from minus to plus half the channel span, as set by setScrollbarRanges, so
        ''' a saved offset outside that span fails on load.
        ''' </summary>
        Public VScrollBar1_Offset As Integer
        Public VScrollBar2_Offset As Integer
        Public VScrollBar3_Offset As Integer
        Public VScrollBar4_Offset As Integer
        Public VScrollBar5_Offset As Integer
        Public VScrollBar6_Offset As Integer
        Public VScrollBar7_Offset As Integer
        Public VScrollBar8_Offset As Integer
        ''' <summary>
        ''' Last controller positions shown on the form; readJoystickInput overwrites them on every
        ''' tick while cbJoystickActive is ticked.
        ''' </summary>
        Public VScrollBarJoyX As Integer
        Public VScrollBarJoyY As Integer
        Public VScrollBarJoyZ As Integer
        Public VScrollBarJoyRx As Integer
        Public VScrollBarJoyRy As Integer
        Public VScrollBarJoyRz As Integer
        Public VScrollBarJoyEx1 As Integer
        Public VScrollBarJoyEx2 As Integer

    End Class

    ''' <summary>
    ''' Replaced as a whole by the deserialized object at load, and refilled from the controls at
    ''' close just before it is written.
    ''' </summary>
    Public s As Settings = New Settings()
    ''' <summary>
    ''' Upper bound 16 gives 17 bytes. Byte 0 is the header, and bytes 2n-1 and 2n hold the high and
    ''' low seven bits of channel n, so channel 8 ends at byte 16. Keeping the array between ticks
    ''' lets TmrSendData_Tick send only when a byte changed.
    ''' </summary>
    Public dataOutput(16) As Byte
    ''' <summary>
    ''' The controller chosen by initJoystick; it stays Nothing when none is attached, and
    ''' pollJoystick checks that before each read.
    ''' </summary>
    Dim _device As Microsoft.DirectX.DirectInput.Device
    ''' <summary>
    ''' Last state read by pollJoystick; when a poll fails it keeps the previous reading, and
    ''' readJoystickInput then shows old values.
    ''' </summary>
    Dim _jstate As Microsoft.DirectX.DirectInput.JoystickState
    ''' <summary>
    ''' Incremented after each packet write in TmrSendData_Tick.
    ''' </summary>
    Dim cycleCounter As Integer

    ''' <summary>
    ''' Setup follows a fixed order: list the ports, open the controller, set ranges and defaults,
    ''' show the mixer, and only then lay the saved file over those defaults.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString

        ' Only the port names present when the form loads are listed; btnOpenCom_Click opens
        ' whichever one is selected.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ComboBox1.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
        Next

        ' initJoystick takes VScrollBar1's designer range as the axis range, and
        ' setScrollbarRanges copies that same range to the other bars, so axis readings and bars
        ' share one span.
        initJoystick()
        setScrollbarRanges()

        ' Shown before its controls are filled from the file; Button1_Click only makes it visible
        ' again.
        MixerForm.Show()

        ' Any failure ends the restore at that point and shows the same message: a missing or
        ' unreadable file, or a saved value that a control rejects. Controls not yet reached keep
        ' the defaults from setScrollbarRanges.
        Try
            Dim serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Settings))
            Using serialReader As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\settings.xml")
                ' Deserialize returns Object, which is converted to Settings on assignment; fields
                ' absent from the file keep the defaults of a new Settings: 0, False or Nothing.
                s = serializer.Deserialize(serialReader)
            End Using

            ' A saved index must be -1 or inside the item list, or the setter throws and every
            ' later assignment is skipped.
            ComboBoxJoyX.SelectedIndex = s.ComboBoxJoyX_SelectedIndex
            ComboBoxJoyY.SelectedIndex = s.ComboBoxJoyY_SelectedIndex
            ComboBoxJoyZ.SelectedIndex = s.ComboBoxJoyZ_SelectedIndex
            ComboBoxJoyRx.SelectedIndex = s.ComboBoxJoyRx_SelectedIndex
            ComboBoxJoyRy.SelectedIndex = s.ComboBoxJoyRy_SelectedIndex
            ComboBoxJoyRz.SelectedIndex = s.ComboBoxJoyRz_SelectedIndex
            ComboBoxJoyE1.SelectedIndex = s.ComboBoxJoyE1_SelectedIndex
            ComboBoxJoyE2.SelectedIndex = s.ComboBoxJoyE2_SelectedIndex
            MixerForm.ComboBoxTypeX.SelectedIndex = s.ComboBoxTypeX_SelectedIndex
            MixerForm.ComboBoxResetX.SelectedIndex = s.ComboBoxResetX_SelectedIndex
            MixerForm.ComboBoxMinusX.SelectedIndex = s.ComboBoxMinusX_SelectedIndex
            MixerForm.ComboBoxPlusX.SelectedIndex = s.ComboBoxPlusX_SelectedIndex
            MixerForm.ComboBoxTypeY.SelectedIndex = s.ComboBoxTypeY_SelectedIndex
            MixerForm.ComboBoxResetY.SelectedIndex = s.ComboBoxResetY_SelectedIndex
            MixerForm.ComboBoxMinusY.SelectedIndex = s.ComboBoxMinusY_SelectedIndex
            MixerForm.ComboBoxPlusY.SelectedIndex = s.ComboBoxPlusY_SelectedIndex
            MixerForm.ComboBoxTypeZ.SelectedIndex = s.ComboBoxTypeZ_SelectedIndex
            MixerForm.ComboBoxResetZ.SelectedIndex = s.ComboBoxResetZ_SelectedIndex
            MixerForm.ComboBoxMinusZ.SelectedIndex = s.ComboBoxMinusZ_SelectedIndex
            MixerForm.ComboBoxPlusZ.SelectedIndex = s.ComboBoxPlusZ_SelectedIndex
            MixerForm.ComboBoxTypeRx.SelectedIndex = s.ComboBoxTypeRx_SelectedIndex
            MixerForm.ComboBoxResetRx.SelectedIndex = s.ComboBoxResetRx_SelectedIndex
            MixerForm.ComboBoxMinusRx.SelectedIndex = s.ComboBoxMinusRx_SelectedIndex
            MixerForm.ComboBoxPlusRx.SelectedIndex = s.ComboBoxPlusRx_SelectedIndex
            MixerForm.ComboBoxTypeRy.SelectedIndex = s.ComboBoxTypeRy_SelectedIndex
            MixerForm.ComboBoxResetRy.SelectedIndex = s.ComboBoxResetRy_SelectedIndex
            MixerForm.ComboBoxMinusRy.SelectedIndex = s.ComboBoxMinusRy_SelectedIndex
            MixerForm.ComboBoxPlusRy.SelectedIndex = s.ComboBoxPlusRy_SelectedIndex
            MixerForm.ComboBoxTypeRz.SelectedIndex = s.ComboBoxTypeRz_SelectedIndex
            MixerForm.ComboBoxResetRz.SelectedIndex = s.ComboBoxResetRz_SelectedIndex
            MixerForm.ComboBoxMinusRz.SelectedIndex = s.ComboBoxMinusRz_SelectedIndex
            MixerForm.ComboBoxPlusRz.SelectedIndex = s.ComboBoxPlusRz_SelectedIndex
            MixerForm.ComboBoxTypeE1.SelectedIndex = s.ComboBoxTypeE1_SelectedIndex
            MixerForm.ComboBoxResetE1.SelectedIndex = s.ComboBoxResetE1_SelectedIndex
            MixerForm.ComboBoxMinusE1.SelectedIndex = s.ComboBoxMinusE1_SelectedIndex
            MixerForm.ComboBoxPlusE1.SelectedIndex = s.ComboBoxPlusE1_SelectedIndex
            MixerForm.ComboBoxTypeE2.SelectedIndex = s.ComboBoxTypeE2_SelectedIndex
            MixerForm.ComboBoxResetE2.SelectedIndex = s.ComboBoxResetE2_SelectedIndex
            MixerForm.ComboBoxMinusE2.SelectedIndex = s.ComboBoxMinusE2_SelectedIndex
            MixerForm.ComboBoxPlusE2.SelectedIndex = s.ComboBoxPlusE2_SelectedIndex

            ' Each Integer becomes its decimal text by implicit conversion, e.g. 512 becomes
            ' "512".
            MixerForm.tbMiddleX.Text = s.tbMiddleX_Text
            MixerForm.tbMiddleY.Text = s.tbMiddleY_Text
            MixerForm.tbMiddleZ.Text = s.tbMiddleZ_Text
            MixerForm.tbMiddleRx.Text = s.tbMiddleRx_Text
            MixerForm.tbMiddleRy.Text = s.tbMiddleRy_Text
            MixerForm.tbMiddleRz.Text = s.tbMiddleRz_Text
            MixerForm.tbMiddleE1.Text = s.tbMiddleE1_Text
            MixerForm.tbMiddleE2.Text = s.tbMiddleE2_Text
            MixerForm.tbSensX.Text = s.tbSensX_Text
            MixerForm.tbSensY.Text = s.tbSensY_Text
            MixerForm.tbSensZ.Text = s.tbSensZ_Text
            MixerForm.tbSensRx.Text = s.tbSensRx_Text
            MixerForm.tbSensRy.Text = s.tbSensRy_Text
            MixerForm.tbSensRz.Text = s.tbSensRz_Text
            MixerForm.tbSensE1.Text = s.tbSensE1_Text
            MixerForm.tbSensE2.Text = s.tbSensE2_Text
            MixerForm.tbDestPosX.Text = s.tbDestPosX_Text
            MixerForm.tbDestPosY.Text = s.tbDestPosY_Text
            MixerForm.tbDestPosZ.Text = s.tbDestPosZ_Text
            MixerForm.tbDestPosRx.Text = s.tbDestPosRx_Text
            MixerForm.tbDestPosRy.Text = s.tbDestPosRy_Text
            MixerForm.tbDestPosRz.Text = s.tbDestPosRz_Text
            MixerForm.tbDestPosE1.Text = s.tbDestPosE1_Text
            MixerForm.tbDestPosE2.Text = s.tbDestPosE2_Text
            MixerForm.tbResetPosX.Text = s.tbResetPosX_Text
            MixerForm.tbResetPosY.Text = s.tbResetPosY_Text
            MixerForm.tbResetPosZ.Text = s.tbResetPosZ_Text
            MixerForm.tbResetPosRx.Text = s.tbResetPosRx_Text
            MixerForm.tbResetPosRy.Text = s.tbResetPosRy_Text
            MixerForm.tbResetPosRz.Text = s.tbResetPosRz_Text
            MixerForm.tbResetPosE1.Text = s.tbResetPosE1_Text
            MixerForm.tbResetPosE2.Text = s.tbResetPosE2_Text

            MixerForm.CheckBoxInvertX.Checked = s.CheckBoxInvertX
            MixerForm.CheckBoxInvertY.Checked = s.CheckBoxInvertY
            MixerForm.CheckBoxInvertZ.Checked = s.CheckBoxInvertZ
            MixerForm.CheckBoxInvertRx.Checked = s.CheckBoxInvertRx
            MixerForm.CheckBoxInvertRy.Checked = s.CheckBoxInvertRy
            MixerForm.CheckBoxInvertRz.Checked = s.CheckBoxInvertRz
            MixerForm.CheckBoxInvertE1.Checked = s.CheckBoxInvertE1
            MixerForm.CheckBoxInvertE2.Checked = s.CheckBoxInvertE2

            MixerForm.VScrollBarMixX.Value = s.VScrollBarMixX
            MixerForm.VScrollBarMixY.Value = s.VScrollBarMixY
            MixerForm.VScrollBarMixZ.Value = s.VScrollBarMixZ
            MixerForm.VScrollBarMixRx.Value = s.VScrollBarMixRx
            MixerForm.VScrollBarMixRy.Value = s.VScrollBarMixRy
            MixerForm.VScrollBarMixRz.Value = s.VScrollBarMixRz
            MixerForm.VScrollBarMixEx1.Value = s.VScrollBarMixEx1
            MixerForm.VScrollBarMixEx2.Value = s.VScrollBarMixEx2

            ' Setting this Text raises tbCycleTime_TextChanged, which lifts anything under 10 to
            ' 10, so a file without this field loads as 10.
            tbCycleTime.Text = s.tbCycleTime
            ' A saved -1 leaves nothing selected; TmrSendData_Tick then reads a count of 0 and
            ' selects the first item.
            ComboBoxChannels.SelectedIndex = s.ComboBoxChannels
            CheckBoxPositvePPM.Checked = s.CheckBoxPositvePPM
            CheckBoxPulseRangeExtension.Checked = s.CheckBoxPulseRangeExtension

            ' A Nothing name from an older file leaves the box empty.
            MixerForm.TextBoxName1.Text = s.TextBoxName1
            MixerForm.TextBoxName2.Text = s.TextBoxName2
            MixerForm.TextBoxName3.Text = s.TextBoxName3
            MixerForm.TextBoxName4.Text = s.TextBoxName4
            MixerForm.TextBoxName5.Text = s.TextBoxName5
            MixerForm.TextBoxName6.Text = s.TextBoxName6
            MixerForm.TextBoxName7.Text = s.TextBoxName7
            MixerForm.TextBoxName8.Text = s.TextBoxName8

            ' These bars already have their ranges from setScrollbarRanges, so a saved value
            ' outside VScrollBar1's range throws here.
            VScrollBar1.Value = s.VScrollBar1
            VScrollBar2.Value = s.VScrollBar2
            VScrollBar3.Value = s.VScrollBar3
            VScrollBar4.Value = s.VScrollBar4
            VScrollBar5.Value = s.VScrollBar5
            VScrollBar6.Value = s.VScrollBar6
            VScrollBar7.Value = s.VScrollBar7
            VScrollBar8.Value = s.VScrollBar8
            VScrollBar1_Offset.Value = s.VScrollBar1_Offset
            VScrollBar2_Offset.Value = s.VScrollBar2_Offset
            VScrollBar3_Offset.Value = s.VScrollBar3_Offset
            VScrollBar4_Offset.Value = s.VScrollBar4_Offset
            VScrollBar5_Offset.Value = s.VScrollBar5_Offset
            VScrollBar6_Offset.Value = s.VScrollBar6_Offset
            VScrollBar7_Offset.Value = s.VScrollBar7_Offset
            VScrollBar8_Offset.Value = s.VScrollBar8_Offset
            VScrollBarJoyX.Value = s.VScrollBarJoyX
            VScrollBarJoyY.Value = s.VScrollBarJoyY
            VScrollBarJoyZ.Value = s.VScrollBarJoyZ
            VScrollBarJoyRx.Value = s.VScrollBarJoyRx
            VScrollBarJoyRy.Value = s.VScrollBarJoyRy
            VScrollBarJoyRz.Value = s.VScrollBarJoyRz
            VScrollBarJoyEx1.Value = s.VScrollBarJoyEx1
            VScrollBarJoyEx2.Value = s.VScrollBarJoyEx2


        Catch ex As Exception
            ' The same text appears for every failure in the Try, not only for a missing file.
            MsgBox("Autosaved settings missing: " & My.Application.Info.DirectoryPath & "\settings.xml")
        End Try
    End Sub


    ''' <summary>
    ''' Makes VScrollBar1's designer range the one range for all channel and joystick bars. Each
    ''' offset bar gets a range centred on zero of half that span, the offsets are centred, and
    ''' joystick axis i is mapped to channel i+1 by default.
    ''' </summary>
    Public Sub setScrollbarRanges()
        Dim svMax As Integer = VScrollBar1.Maximum
        Dim svMin As Integer = VScrollBar1.Minimum

        VScrollBar2.Maximum = svMax
        VScrollBar3.Maximum = svMax
        VScrollBar4.Maximum = svMax
        VScrollBar5.Maximum = svMax
        VScrollBar6.Maximum = svMax
        VScrollBar7.Maximum = svMax
        VScrollBar8.Maximum = svMax

        VScrollBar2.Minimum = svMin
        VScrollBar3.Minimum = svMin
        VScrollBar4.Minimum = svMin
        VScrollBar5.Minimum = svMin
        VScrollBar6.Minimum = svMin
        VScrollBar7.Minimum = svMin
        VScrollBar8.Minimum = svMin

        VScrollBarJoyX.Maximum = svMax
        VScrollBarJoyY.Maximum = svMax
        VScrollBarJoyZ.Maximum = svMax
        VScrollBarJoyRx.Maximum = svMax
        VScrollBarJoyRy.Maximum = svMax
        VScrollBarJoyRz.Maximum = svMax
        VScrollBarJoyEx1.Maximum = svMax
        VScrollBarJoyEx2.Maximum = svMax

        VScrollBarJoyX.Minimum = svMin
        VScrollBarJoyY.Minimum = svMin
        VScrollBarJoyZ.Minimum = svMin
        VScrollBarJoyRx.Minimum = svMin
        VScrollBarJoyRy.Minimum = svMin
        VScrollBarJoyRz.Minimum = svMin
        VScrollBarJoyEx1.Minimum = svMin
        VScrollBarJoyEx2.Minimum = svMin

        ' The '/' divides as Double, and the result is rounded to even on assignment: a 0 to 1023
        ' range gives 511.5, stored as 512, so offsets run from -512 to 512.
        Dim svMaxOffset As Integer = (svMax - svMin) / 2

        VScrollBar1_Offset.Maximum = svMaxOffset
        VScrollBar2_Offset.Maximum = svMaxOffset
        VScrollBar3_Offset.Maximum = svMaxOffset
        VScrollBar4_Offset.Maximum = svMaxOffset
        VScrollBar5_Offset.Maximum = svMaxOffset
        VScrollBar6_Offset.Maximum = svMaxOffset
        VScrollBar7_Offset.Maximum = svMaxOffset
        VScrollBar8_Offset.Maximum = svMaxOffset

        VScrollBar1_Offset.Minimum = -svMaxOffset
        VScrollBar2_Offset.Minimum = -svMaxOffset
        VScrollBar3_Offset.Minimum = -svMaxOffset
        VScrollBar4_Offset.Minimum = -svMaxOffset
        VScrollBar5_Offset.Minimum = -svMaxOffset
        VScrollBar6_Offset.Minimum = -svMaxOffset
        VScrollBar7_Offset.Minimum = -svMaxOffset
        VScrollBar8_Offset.Minimum = -svMaxOffset

        ' With centred offsets each channel sends its main value unchanged until an offset bar is
        ' moved.
        VScrollBar1_Offset.Value = 0
        VScrollBar2_Offset.Value = 0
        VScrollBar3_Offset.Value = 0
        VScrollBar4_Offset.Value = 0
        VScrollBar5_Offset.Value = 0
        VScrollBar6_Offset.Value = 0
        VScrollBar7_Offset.Value = 0
        VScrollBar8_Offset.Value = 0

        ' Default one-to-one map, X to channel 1 through E2 to channel 8; each combo box needs at
        ' least eight items for these indices, and a loaded settings file overrides them.
        ComboBoxJoyX.SelectedIndex = 0
        ComboBoxJoyY.SelectedIndex = 1
        ComboBoxJoyZ.SelectedIndex = 2
        ComboBoxJoyRx.SelectedIndex = 3
        ComboBoxJoyRy.SelectedIndex = 4
        ComboBoxJoyRz.SelectedIndex = 5
        ComboBoxJoyE1.SelectedIndex = 6
        ComboBoxJoyE2.SelectedIndex = 7

    End Sub


    ''' <summary>
    ''' Opens every attached game controller, disposing the one before, and _device is left holding
    ''' the last one enumerated.
    ''' If none is attached, _device keeps whatever it held before, which is Nothing on the first
    ''' call.
    ''' </summary>
    Sub initJoystick()

        ' Enumerate Joysticks in system
        Dim joysticks As Microsoft.DirectX.DirectInput.DeviceList
        ' AttachedOnly limits the list to controllers plugged in now.
        joysticks = Microsoft.DirectX.DirectInput.Manager.GetDevices(Microsoft.DirectX.DirectInput.DeviceClass.GameControl, Microsoft.DirectX.DirectInput.EnumDevicesFlags.AttachedOnly)
        Dim joystick As Microsoft.DirectX.DirectInput.DeviceInstance
        Dim joystickObject As Microsoft.DirectX.DirectInput.DeviceObjectInstance
        If joysticks.Count > 0 Then
            For Each joystick In joysticks

                If Not _device Is Nothing Then _device.Dispose()
                _device = New Microsoft.DirectX.DirectInput.Device(joystick.InstanceGuid)

                ' Set cooperative level 
                _device.SetCooperativeLevel(Me, _
                    Microsoft.DirectX.DirectInput.CooperativeLevelFlags.NonExclusive Or _
                    Microsoft.DirectX.DirectInput.CooperativeLevelFlags.Background)

                ' set axis range to the scrollbar range
                For Each joystickObject In _device.Objects
                    ' ObjectId carries type flag bits, and a nonzero And with the Axis flag picks
                    ' out axes. Each axis gets VScrollBar1's range, so its readings can go
                    ' straight into the joystick scroll bars.
                    If Not (0 = (joystickObject.ObjectId And Microsoft.DirectX.DirectInput.DeviceObjectTypeFlags.Axis)) Then
                        _device.Properties.SetRange(Microsoft.DirectX.DirectInput.ParameterHow.ById, joystickObject.ObjectId, _
                            New Microsoft.DirectX.DirectInput.InputRange(VScrollBar1.Minimum, VScrollBar1.Maximum))
                    End If
                Next
            Next
        End If

        ' Only the device kept in _device gets the joystick data format, which DirectInput needs
        ' before pollJoystick can acquire it and read CurrentJoystickState.
        If Not _device Is Nothing Then
            _device.SetDataFormat(Microsoft.DirectX.DirectInput.DeviceDataFormat.Joystick)
            ' The message names the controller in use, so with several attached the user sees
            ' which one was kept.
            MsgBox("Using Joystick : """ & _device.DeviceInformation.InstanceName & """")
        End If

    End Sub

    ''' <summary>
    ''' Refreshes _jstate from _device. When DirectInput reports the device as not acquired or lost,
    ''' it calls Acquire; in this class Acquire is called only from here.
    ''' </summary>
    Sub pollJoystick()
        ' poll device if we have one.
        If Not _device Is Nothing Then
            Try
                _device.Poll()
            Catch _error As Microsoft.DirectX.DirectInput.InputException
                ' After a successful Acquire the state is read without polling again. Other
                ' InputException types are caught and the state is read anyway.
                If TypeOf _error Is Microsoft.DirectX.DirectInput.NotAcquiredException Or _
                    TypeOf _error Is Microsoft.DirectX.DirectInput.InputLostException Then
                    Try
                        _device.Acquire()
                    Catch
                        ' Returning skips the read below, so _jstate keeps the previous reading.
                        MsgBox("Error 1")
                        Return
                    End Try
                End If
            End Try
            _jstate = _device.CurrentJoystickState


        End If
    End Sub

    ''' <summary>
    ''' Copies six axes, two sliders and eight buttons into form controls. Axis values go straight
    ''' into scroll bars, which works only because initJoystick gave each axis VScrollBar1's range.
    ''' A value outside a bar's range throws, and the catch unticks cbJoystickActive, so reading
    ''' stops until the user ticks it again.
    ''' </summary>
    Sub readJoystickInput()
        Try
            pollJoystick()
            VScrollBarJoyX.Value = _jstate.X
            VScrollBarJoyY.Value = _jstate.Y
            VScrollBarJoyZ.Value = _jstate.Z

            VScrollBarJoyRx.Value = _jstate.Rx
            VScrollBarJoyRy.Value = _jstate.Ry
            VScrollBarJoyRz.Value = _jstate.Rz


            VScrollBarJoyEx1.Value = _jstate.GetSlider()(0)
            VScrollBarJoyEx2.Value = _jstate.GetSlider()(1)

            ' The button byte converts to Boolean, so any nonzero value ticks the box.
            CheckBoxButton1.Checked = _jstate.GetButtons()(0)
            CheckBoxButton2.Checked = _jstate.GetButtons()(1)
            CheckBoxButton3.Checked = _jstate.GetButtons()(2)
            CheckBoxButton4.Checked = _jstate.GetButtons()(3)
            CheckBoxButton5.Checked = _jstate.GetButtons()(4)
            CheckBoxButton6.Checked = _jstate.GetButtons()(5)
            CheckBoxButton7.Checked = _jstate.GetButtons()(6)
            CheckBoxButton8.Checked = _jstate.GetButtons()(7)
        Catch ex As Exception
            ' Controls updated before the failing line keep their new values.
            cbJoystickActive.Checked = False
            MsgBox("Joystick Failure")
        End Try


    End Sub

    ''' <summary>
    ''' Copies MixerForm's eight mix results onto channel bars: combo index i sends to channel i+1
    ''' through setScrollbarValue. When two axes choose the same channel the later line wins; for
    ''' example, X and Y both on index 0 leave channel 1 with the Y mix. An index of -1 becomes 0
    ''' and is ignored. A mix value outside the channel bar's range throws from the Value setter.
    ''' </summary>
    Sub writeMixedJoystickAxes2PPMChannel()
        setScrollbarValue(ComboBoxJoyX.SelectedIndex + 1, MixerForm.VScrollBarMixX.Value)
        setScrollbarValue(ComboBoxJoyY.SelectedIndex + 1, MixerForm.VScrollBarMixY.Value)
        setScrollbarValue(ComboBoxJoyZ.SelectedIndex + 1, MixerForm.VScrollBarMixZ.Value)
        setScrollbarValue(ComboBoxJoyRx.SelectedIndex + 1, MixerForm.VScrollBarMixRx.Value)
        setScrollbarValue(ComboBoxJoyRy.SelectedIndex + 1, MixerForm.VScrollBarMixRy.Value)
        setScrollbarValue(ComboBoxJoyRz.SelectedIndex + 1, MixerForm.VScrollBarMixRz.Value)
        setScrollbarValue(ComboBoxJoyE1.SelectedIndex + 1, MixerForm.VScrollBarMixEx1.Value)
        setScrollbarValue(ComboBoxJoyE2.SelectedIndex + 1, MixerForm.VScrollBarMixEx2.Value)
    End Sub


    ''' <summary>
    ''' Numbers outside 1 to 8 match no case and change nothing.
    ''' </summary>
    Sub setScrollbarValue(ByVal scrollbarNo As Integer, ByVal value As Integer)
        Select Case scrollbarNo
            Case 1
                VScrollBar1.Value = value
            Case 2
                VScrollBar2.Value = value
            Case 3
                VScrollBar3.Value = value
            Case 4
                VScrollBar4.Value = value
            Case 5
                VScrollBar5.Value = value
            Case 6
                VScrollBar6.Value = value
            Case 7
                VScrollBar7.Value = value
            Case 8
                VScrollBar8.Value = value
        End Select

    End Sub

    ''' <summary>
    ''' Closes the port, copies every control into s, and then overwrites settings.xml. The copy
    ''' runs outside the Try, so only failures of the file write get the message below.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If SerialPort1.IsOpen Then SerialPort1.Close()

        s.ComboBoxJoyX_SelectedIndex = ComboBoxJoyX.SelectedIndex
        s.ComboBoxJoyY_SelectedIndex = ComboBoxJoyY.SelectedIndex
        s.ComboBoxJoyZ_SelectedIndex = ComboBoxJoyZ.SelectedIndex
        s.ComboBoxJoyRx_SelectedIndex = ComboBoxJoyRx.SelectedIndex
        s.ComboBoxJoyRy_SelectedIndex = ComboBoxJoyRy.SelectedIndex
        s.ComboBoxJoyRz_SelectedIndex = ComboBoxJoyRz.SelectedIndex
        s.ComboBoxJoyE1_SelectedIndex = ComboBoxJoyE1.SelectedIndex
        s.ComboBoxJoyE2_SelectedIndex = ComboBoxJoyE2.SelectedIndex

        s.ComboBoxTypeX_SelectedIndex = MixerForm.ComboBoxTypeX.SelectedIndex
        s.ComboBoxResetX_SelectedIndex = MixerForm.ComboBoxResetX.SelectedIndex
        s.ComboBoxMinusX_SelectedIndex = MixerForm.ComboBoxMinusX.SelectedIndex
        s.ComboBoxPlusX_SelectedIndex = MixerForm.ComboBoxPlusX.SelectedIndex
        s.ComboBoxTypeY_SelectedIndex = MixerForm.ComboBoxTypeY.SelectedIndex
        s.ComboBoxResetY_SelectedIndex = MixerForm.ComboBoxResetY.SelectedIndex
        s.ComboBoxMinusY_SelectedIndex = MixerForm.ComboBoxMinusY.SelectedIndex
        s.ComboBoxPlusY_SelectedIndex = MixerForm.ComboBoxPlusY.SelectedIndex
        s.ComboBoxTypeZ_SelectedIndex = MixerForm.ComboBoxTypeZ.SelectedIndex
        s.ComboBoxResetZ_SelectedIndex = MixerForm.ComboBoxResetZ.SelectedIndex
        s.ComboBoxMinusZ_SelectedIndex = MixerForm.ComboBoxMinusZ.SelectedIndex
        s.ComboBoxPlusZ_SelectedIndex = MixerForm.ComboBoxPlusZ.SelectedIndex
        s.ComboBoxTypeRx_SelectedIndex = MixerForm.ComboBoxTypeRx.SelectedIndex
        s.ComboBoxResetRx_SelectedIndex = MixerForm.ComboBoxResetRx.SelectedIndex
        s.ComboBoxMinusRx_SelectedIndex = MixerForm.ComboBoxMinusRx.SelectedIndex
        s.ComboBoxPlusRx_SelectedIndex = MixerForm.ComboBoxPlusRx.SelectedIndex
        s.ComboBoxTypeRy_SelectedIndex = MixerForm.ComboBoxTypeRy.SelectedIndex
        s.ComboBoxResetRy_SelectedIndex = MixerForm.ComboBoxResetRy.SelectedIndex
        s.ComboBoxMinusRy_SelectedIndex = MixerForm.ComboBoxMinusRy.SelectedIndex
        s.ComboBoxPlusRy_SelectedIndex = MixerForm.ComboBoxPlusRy.SelectedIndex
        s.ComboBoxTypeRz_SelectedIndex = MixerForm.ComboBoxTypeRz.SelectedIndex
        s.ComboBoxResetRz_SelectedIndex = MixerForm.ComboBoxResetRz.SelectedIndex
        s.ComboBoxMinusRz_SelectedIndex = MixerForm.ComboBoxMinusRz.SelectedIndex
        s.ComboBoxPlusRz_SelectedIndex = MixerForm.ComboBoxPlusRz.SelectedIndex
        s.ComboBoxTypeE1_SelectedIndex = MixerForm.ComboBoxTypeE1.SelectedIndex
        s.ComboBoxResetE1_SelectedIndex = MixerForm.ComboBoxResetE1.SelectedIndex
        s.ComboBoxMinusE1_SelectedIndex = MixerForm.ComboBoxMinusE1.SelectedIndex
        s.ComboBoxPlusE1_SelectedIndex = MixerForm.ComboBoxPlusE1.SelectedIndex
        s.ComboBoxTypeE2_SelectedIndex = MixerForm.ComboBoxTypeE2.SelectedIndex
        s.ComboBoxResetE2_SelectedIndex = MixerForm.ComboBoxResetE2.SelectedIndex
        s.ComboBoxMinusE2_SelectedIndex = MixerForm.ComboBoxMinusE2.SelectedIndex
        s.ComboBoxPlusE2_SelectedIndex = MixerForm.ComboBoxPlusE2.SelectedIndex

        ' Each Text is converted to Integer here, outside the save Try. The middle boxes have no
        ' field check, so Val reads them: text that is not a number, an empty box included, is
        ' saved as 0.
        s.tbMiddleX_Text = Val(MixerForm.tbMiddleX.Text)
        s.tbMiddleY_Text = Val(MixerForm.tbMiddleY.Text)
        s.tbMiddleZ_Text = Val(MixerForm.tbMiddleZ.Text)
        s.tbMiddleRx_Text = Val(MixerForm.tbMiddleRx.Text)
        s.tbMiddleRy_Text = Val(MixerForm.tbMiddleRy.Text)
        s.tbMiddleRz_Text = Val(MixerForm.tbMiddleRz.Text)
        s.tbMiddleE1_Text = Val(MixerForm.tbMiddleE1.Text)
        s.tbMiddleE2_Text = Val(MixerForm.tbMiddleE2.Text)
        ' These fields take the text through an implicit String to Integer conversion, which
        ' throws for an empty or non-numeric box, unlike Val above.
        s.tbSensX_Text = MixerForm.tbSensX.Text
        s.tbSensY_Text = MixerForm.tbSensY.Text
        s.tbSensZ_Text = MixerForm.tbSensZ.Text
        s.tbSensRx_Text = MixerForm.tbSensRx.Text
        s.tbSensRy_Text = MixerForm.tbSensRy.Text
        s.tbSensRz_Text = MixerForm.tbSensRz.Text
        s.tbSensE1_Text = MixerForm.tbSensE1.Text
        s.tbSensE2_Text = MixerForm.tbSensE2.Text
        s.tbDestPosX_Text = MixerForm.tbDestPosX.Text
        s.tbDestPosY_Text = MixerForm.tbDestPosY.Text
        s.tbDestPosZ_Text = MixerForm.tbDestPosZ.Text
        s.tbDestPosRx_Text = MixerForm.tbDestPosRx.Text
        s.tbDestPosRy_Text = MixerForm.tbDestPosRy.Text
        s.tbDestPosRz_Text = MixerForm.tbDestPosRz.Text
        s.tbDestPosE1_Text = MixerForm.tbDestPosE1.Text
        s.tbDestPosE2_Text = MixerForm.tbDestPosE2.Text
        s.tbResetPosX_Text = MixerForm.tbResetPosX.Text
        s.tbResetPosY_Text = MixerForm.tbResetPosY.Text
        s.tbResetPosZ_Text = MixerForm.tbResetPosZ.Text
        s.tbResetPosRx_Text = MixerForm.tbResetPosRx.Text
        s.tbResetPosRy_Text = MixerForm.tbResetPosRy.Text
        s.tbResetPosRz_Text = MixerForm.tbResetPosRz.Text
        s.tbResetPosE1_Text = MixerForm.tbResetPosE1.Text
        s.tbResetPosE2_Text = MixerForm.tbResetPosE2.Text

        s.CheckBoxInvertX = MixerForm.CheckBoxInvertX.Checked
        s.CheckBoxInvertY = MixerForm.CheckBoxInvertY.Checked
        s.CheckBoxInvertZ = MixerForm.CheckBoxInvertZ.Checked
        s.CheckBoxInvertRx = MixerForm.CheckBoxInvertRx.Checked
        s.CheckBoxInvertRy = MixerForm.CheckBoxInvertRy.Checked
        s.CheckBoxInvertRz = MixerForm.CheckBoxInvertRz.Checked
        s.CheckBoxInvertE1 = MixerForm.CheckBoxInvertE1.Checked
        s.CheckBoxInvertE2 = MixerForm.CheckBoxInvertE2.Checked

        s.VScrollBarMixX = MixerForm.VScrollBarMixX.Value
        s.VScrollBarMixY = MixerForm.VScrollBarMixY.Value
        s.VScrollBarMixZ = MixerForm.VScrollBarMixZ.Value
        s.VScrollBarMixRx = MixerForm.VScrollBarMixRx.Value
        s.VScrollBarMixRy = MixerForm.VScrollBarMixRy.Value
        s.VScrollBarMixRz = MixerForm.VScrollBarMixRz.Value
        s.VScrollBarMixEx1 = MixerForm.VScrollBarMixEx1.Value
        s.VScrollBarMixEx2 = MixerForm.VScrollBarMixEx2.Value


        ' tbCycleTime_TextChanged keeps this box numeric, so the conversion has a number to read.
        s.tbCycleTime = tbCycleTime.Text
        s.ComboBoxChannels = ComboBoxChannels.SelectedIndex
        s.CheckBoxPositvePPM = CheckBoxPositvePPM.Checked
        s.CheckBoxPulseRangeExtension = CheckBoxPulseRangeExtension.Checked

        s.TextBoxName1 = MixerForm.TextBoxName1.Text
        s.TextBoxName2 = MixerForm.TextBoxName2.Text
        s.TextBoxName3 = MixerForm.TextBoxName3.Text
        s.TextBoxName4 = MixerForm.TextBoxName4.Text
        s.TextBoxName5 = MixerForm.TextBoxName5.Text
        s.TextBoxName6 = MixerForm.TextBoxName6.Text
        s.TextBoxName7 = MixerForm.TextBoxName7.Text
        s.TextBoxName8 = MixerForm.TextBoxName8.Text

        s.VScrollBar1 = VScrollBar1.Value
        s.VScrollBar2 = VScrollBar2.Value
        s.VScrollBar3 = VScrollBar3.Value
        s.VScrollBar4 = VScrollBar4.Value
        s.VScrollBar5 = VScrollBar5.Value
        s.VScrollBar6 = VScrollBar6.Value
        s.VScrollBar7 = VScrollBar7.Value
        s.VScrollBar8 = VScrollBar8.Value
        s.VScrollBar1_Offset = VScrollBar1_Offset.Value
        s.VScrollBar2_Offset = VScrollBar2_Offset.Value
        s.VScrollBar3_Offset = VScrollBar3_Offset.Value
        s.VScrollBar4_Offset = VScrollBar4_Offset.Value
        s.VScrollBar5_Offset = VScrollBar5_Offset.Value
        s.VScrollBar6_Offset = VScrollBar6_Offset.Value
        s.VScrollBar7_Offset = VScrollBar7_Offset.Value
        s.VScrollBar8_Offset = VScrollBar8_Offset.Value
        s.VScrollBarJoyX = VScrollBarJoyX.Value
        s.VScrollBarJoyY = VScrollBarJoyY.Value
        s.VScrollBarJoyZ = VScrollBarJoyZ.Value
        s.VScrollBarJoyRx = VScrollBarJoyRx.Value
        s.VScrollBarJoyRy = VScrollBarJoyRy.Value
        s.VScrollBarJoyRz = VScrollBarJoyRz.Value
        s.VScrollBarJoyEx1 = VScrollBarJoyEx1.Value
        s.VScrollBarJoyEx2 = VScrollBarJoyEx2.Value

        ' StreamWriter replaces the whole file. XmlSerializer names an element after each public
        ' field of Settings, so renaming a field loses that value when older files load.
        Try
            Dim objStreamWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\settings.xml")
            Dim serializer As System.Xml.Serialization.XmlSerializer
            serializer = New System.Xml.Serialization.XmlSerializer(GetType(Settings))
            serializer.Serialize(objStreamWriter, s)
            objStreamWriter.Close()
        Catch ex As Exception
            MsgBox("Couldn't save autosaved settings: " & My.Application.Info.DirectoryPath & "\settings.xml")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the chosen port with the typed baud rate at 8 data bits, no parity and one stop bit.
    ''' Any error, such as no port selected or a baud rate that is not a number, is shown in full.
    ''' The Finally sets both buttons from IsOpen, and TmrSendData_Tick treats btnCloseCom.Enabled
    ''' as the sign that the port is open.
    ''' </summary>
    Private Sub btnOpenCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenCom.Click
        ' Closing first lets this button switch ports without pressing Close.
        If SerialPort1.IsOpen Then SerialPort1.Close()
        Try
            With SerialPort1
                .PortName = CType(ComboBox1.SelectedItem, String)
                .BaudRate = CType(txtBaudrate.Text, Integer)
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With
            SerialPort1.Open()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            btnCloseCom.Enabled = SerialPort1.IsOpen
            btnOpenCom.Enabled = Not SerialPort1.IsOpen
        End Try
    End Sub

    ''' <summary>
    ''' Leaves btnCloseCom disabled, which stops TmrSendData_Tick from writing.
    ''' </summary>
    Private Sub btnCloseCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseCom.Click
        SerialPort1.Close()
        btnCloseCom.Enabled = SerialPort1.IsOpen
        btnOpenCom.Enabled = Not SerialPort1.IsOpen
    End Sub

    ''' <summary>
    ''' Hex does not pad, so 5 gives "0x5" and 141 gives "0x8D"; zero alone is written with two
    ''' digits.
    ''' </summary>
    Private Function hexString(ByVal value As Integer) As String

        If value = 0 Then
            Return "0x00"
        Else
            Return "0x" & Hex(value)
        End If
    End Function

    ''' <summary>
    ''' Each tick takes the interval, reads the controller, runs the mixer, moves mixed axes onto
    ''' channels, builds the header and encodes the eight channels into dataOutput. It then shows
    ''' the bytes in txtTx and writes the packet only if a byte changed and the port is open. The
    ''' steps run in this order because each one reads the scroll bars the step before it set.
    ''' </summary>
    Private Sub TmrSendData_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrSendData.Tick
        Dim ppmOutput As Integer
        Dim channelNumber As Integer
        Dim current_string As String
        Dim updateRequired As Boolean = False

        Try
            ' Text that does not convert leaves the previous interval in place;
            ' tbCycleTime_TextChanged keeps the text at 10 or more.
            TmrSendData.Interval = CType(tbCycleTime.Text, Integer)
        Catch
        End Try


        If (cbJoystickActive.Checked = True) Then
            readJoystickInput()
        End If
        Try
            ' Text that does not convert in a mixer box stops the mixing for this tick only.
            MixerForm.mixerTasks()
        Catch
        End Try
        If (cbJoystickToPPMChannelActive.Checked = True) Then
            writeMixedJoystickAxes2PPMChannel()
        End If

        Dim header As Integer
        Dim channelCount As Integer

        ' The header runs from 0x80 to 0x8F, always with bit 7 set, while every data byte stays
        ' below 0x80 for channel values under 16384. Bit 0 is the positive PPM flag.
        If CheckBoxPositvePPM.Checked Then
            header = &H81
        Else
            header = &H80
        End If

        'Select-Structure Channels/Single PPM
        channelCount = CType(ComboBoxChannels.SelectedItem, Integer)

        ' A SelectedItem of Nothing converts to 0; selecting the first item takes effect from the
        ' next tick, and this tick adds nothing to the header.
        If channelCount = 0 Then
            ComboBoxChannels.SelectedIndex = 0
        End If

        ' The channel count goes into bits 1 and 2: 2 adds 2, 4 adds 4, 12 adds 6, and any other
        ' count adds 0; the range extension adds 8 in bit 3. For example, positive PPM with 4
        ' channels and the extension gives 0x81 + 4 + 8 = 0x8D.
        If channelCount = 2 Then
            header = header + 2
        End If

        If channelCount = 4 Then
            header = header + 4
        End If

        If channelCount = 12 Then
            header = header + 6
        End If

        If CheckBoxPulseRangeExtension.Checked Then
            header = header + 8
        End If

        ' The display starts from byte 0 as it stands before the loop below updates the header.
        current_string = hexString(dataOutput(0))

        For channelNumber = 1 To 8
            Select Case channelNumber
                Case 1
                    ppmOutput = VScrollBar1.Value + VScrollBar1_Offset.Value
                Case 2
                    ppmOutput = VScrollBar2.Value + VScrollBar2_Offset.Value
                Case 3
                    ppmOutput = VScrollBar3.Value + VScrollBar3_Offset.Value
                Case 4
                    ppmOutput = VScrollBar4.Value + VScrollBar4_Offset.Value
                Case 5
                    ppmOutput = VScrollBar5.Value + VScrollBar5_Offset.Value
                Case 6
                    ppmOutput = VScrollBar6.Value + VScrollBar6_Offset.Value
                Case 7
                    ppmOutput = VScrollBar7.Value + VScrollBar7_Offset.Value
                Case 8
                    ppmOutput = VScrollBar8.Value + VScrollBar8_Offset.Value
            End Select

            ' Main plus offset can pass either end of the range, so it is clamped to VScrollBar1's
            ' range; for example, 1000 plus 100 on a 0 to 1023 range sends 1023.
            ppmOutput = Math.Min(Math.Max(VScrollBar1.Minimum, ppmOutput), VScrollBar1.Maximum)

            ' Channel n sits in bytes 2n-1 and 2n as seven-bit halves: 1000 gives 1000 \ 128 = 7
            ' and 1000 Mod 128 = 104, so the bytes are 0x07 and 0x68. Each changed byte sets
            ' updateRequired.
            If Not dataOutput(2 * channelNumber - 1) = ppmOutput \ 128 Then
                dataOutput(2 * channelNumber - 1) = ppmOutput \ 128
                updateRequired = True
            End If

            If Not dataOutput(2 * channelNumber) = ppmOutput Mod 128 Then
                dataOutput(2 * channelNumber) = ppmOutput Mod 128
                updateRequired = True
            End If

            ' Checked inside the loop, so the header changes on the first pass and later passes
            ' find it equal.
            If Not header = dataOutput(0) Then
                dataOutput(0) = header
                updateRequired = True
            End If

            current_string = current_string & " " & hexString(dataOutput(2 * channelNumber - 1))
            current_string = current_string & " " & hexString(dataOutput(2 * channelNumber))

        Next channelNumber

        txtTx.Text = current_string

        ' btnCloseCom is enabled only after a successful open, so it stands in for IsOpen; all 17
        ' bytes go out whenever any byte changed.
        If btnCloseCom.Enabled And updateRequired Then
            SerialPort1.Write(dataOutput, 0, dataOutput.Length)
            cycleCounter = cycleCounter + 1
        End If

    End Sub

    ''' <summary>
    ''' Shows the new position of whichever of these bars the user drags; values set in code do not
    ''' raise Scroll.
    ''' </summary>
    Private Sub VScrollBars_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBarJoyRy.Scroll, VScrollBarJoyRz.Scroll, VScrollBarJoyRx.Scroll, VScrollBarJoyZ.Scroll, VScrollBarJoyY.Scroll, VScrollBarJoyX.Scroll, VScrollBar8_Offset.Scroll, VScrollBar7_Offset.Scroll, VScrollBar6_Offset.Scroll, VScrollBar5_Offset.Scroll, VScrollBar4_Offset.Scroll, VScrollBar3_Offset.Scroll, VScrollBar2_Offset.Scroll, VScrollBar1_Offset.Scroll, VScrollBarJoyEx2.Scroll, VScrollBarJoyEx1.Scroll, VScrollBar8.Scroll, VScrollBar7.Scroll, VScrollBar6.Scroll, VScrollBar5.Scroll, VScrollBar4.Scroll, VScrollBar3.Scroll, VScrollBar2.Scroll, VScrollBar1.Scroll
        TextBox1.Text = e.NewValue
    End Sub

    ''' <summary>
    ''' Runs the controller search again, which picks up a controller attached after start; scroll
    ''' bar ranges are left as they are.
    ''' </summary>
    Private Sub Initialize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Initialize.Click
        initJoystick()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MixerForm.Visible = True
    End Sub

    ''' <summary>
    ''' Checks every change: a number under 10 becomes 10, and anything that does not convert, an
    ''' empty box included, becomes 50. Writing Text raises this handler again, and the new value
    ''' then passes.
    ''' </summary>
    Private Sub tbCycleTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCycleTime.TextChanged
        Dim checknumbervalue As Integer
        Try
            checknumbervalue = CType(CType(sender, System.Windows.Forms.TextBox).Text, Integer)
            If checknumbervalue < 10 Then
                CType(sender, System.Windows.Forms.TextBox).Text = 10
            End If
        Catch ex As Exception
            CType(sender, System.Windows.Forms.TextBox).Text = 50
        End Try
    End Sub

End Class
