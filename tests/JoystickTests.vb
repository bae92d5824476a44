''' <summary>Jobs 8 and 9, and a joystick through the mixer to the frames: through the DirectInput stand-in.</summary>
<TestFixture> Public Class JoystickTests

    ''' <summary>
    ''' One fixed temporary path serves every test here; Joystick rewrites it and NoJoystick deletes
    ''' it after each test, so no controller carries over to the next test.
    ''' </summary>
    Private ReadOnly file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ppm-test-joystick.txt")

    ''' <summary>
    ''' Overwrites the file with one "name value" line per input and returns its path for Start;
    ''' with no lines the file is empty yet still counts as an attached joystick.
    ''' </summary>
    Private Function Joystick(ParamArray ByVal lines As String()) As String
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    <TearDown> Public Sub NoJoystick()
        IO.File.Delete(file)
        Environment.SetEnvironmentVariable("PPM_JOYSTICK", Nothing)
    End Sub

    <Test> Public Sub StartAndInitializeUseTheAttachedJoystick()
        Dim expected As String = "Using Joystick : ""PPM joystick stand-in reading " & file & """"
        ' Start may also report missing settings, so only membership is checked; Initialize must
        ' show this message alone.
        Assert.That(Start(Joystick()), Has.Member(expected))
        Assert.That(Messages(AddressOf Main().Initialize.PerformClick), [Is].EqualTo({expected}))
    End Sub

    <Test> Public Sub WithoutAJoystickInitializeSaysNothing()
        Assert.That(Start(), Has.None.StartsWith("Using Joystick"))
        Assert.That(Messages(AddressOf Main().Initialize.PerformClick), [Is].Empty)
    End Sub

    <Test> Public Sub ActiveInputMovesTheAxisBarsAndButtonsEachCycle()
        Start(Joystick("X 65535", "Y 0", "Slider1 65535", "Button1 1"))
        Main().cbJoystickActive.Checked = True
        Run(200)
        Dim bars As ScrollBar() = {Main().VScrollBarJoyX, Main().VScrollBarJoyY, Main().VScrollBarJoyZ, Main().VScrollBarJoyRx,
                                   Main().VScrollBarJoyRy, Main().VScrollBarJoyRz, Main().VScrollBarJoyEx1, Main().VScrollBarJoyEx2}
        ' Raw 65535 reaches the bars' top, 16383, and 0 their bottom; unlisted axes stay at 8192,
        ' and Slider1 lands on the last bar. Button1 checks CheckBoxButton2, one number higher.
        Assert.That(bars.Select(Function(bar) bar.Value), [Is].EqualTo({16383, 0, 8192, 8192, 8192, 8192, 8192, 16383}))
        Assert.That({Main().CheckBoxButton1.Checked, Main().CheckBoxButton2.Checked, Main().CheckBoxButton3.Checked}, [Is].EqualTo({False, True, False}))
        ' Rewriting the file while the timers run replaces the whole state: X drops to 0, and
        ' Button1, now unlisted, is released.
        Joystick("X 0", "Button7 1")
        Run(200)
        Assert.That(Main().VScrollBarJoyX.Value, [Is].EqualTo(0))
        Assert.That({Main().CheckBoxButton2.Checked, Main().CheckBoxButton8.Checked}, [Is].EqualTo({False, True}))
        Assert.That(Main().cbJoystickActive.Checked)
    End Sub

    <Test> Public Sub ActiveInputWithoutAJoystickFailsOnceAndUnchecks()
        Start()
        Main().cbJoystickActive.Checked = True
        Assert.That(Messages(Sub() Run(300)), [Is].EqualTo({"Joystick Failure"}))
        Assert.That(Main().cbJoystickActive.Checked, [Is].False)
    End Sub

    <Test> Public Sub AJoystickDrivesTheFramesThroughTheMixerAndTheMapping()
        Start(Joystick("X 65535", "Y 0"))
        Mixer().CheckBoxInvertY.Checked = True
        Main().ComboBoxJoyX.SelectedIndex = 2
        Main().ComboBoxJoyZ.SelectedIndex = 0
        Main().cbJoystickActive.Checked = True
        Main().cbJoystickToPPMChannelActive.Checked = True
        Run(200)
        ' Index 2 sends X to channel 3 and index 0 sends Z to channel 1, so bytes 1 to 6 read Z at
        ' 8192 (0x40 0x00), Y's 0 inverted to 16383, then X at 16383.
        Assert.That(ShownFrame().Skip(1).Take(6), [Is].EqualTo({&H40, 0, &H7F, &H7F, &H7F, &H7F}))
    End Sub
End Class
