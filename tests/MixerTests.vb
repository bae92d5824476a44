''' <summary>Jobs 10 to 14: the mixer, its window, and the mapping of mixed axes to servo channels.</summary>
<TestFixture> Public Class MixerTests

    Private Shared ReadOnly Rows As String() = {"X", "Y", "Z", "Rx", "Ry", "Rz", "E1", "E2"}

    ''' <summary>
    ''' Searches nested containers too; Single makes the test fail unless exactly one control has
    ''' that name.
    ''' </summary>
    Private Shared Function Box(ByVal name As String) As Control
        Return Mixer().Controls.Find(name, True).Single()
    End Function

    <Test> Public Sub EachCycleMixesTheAxesIntoTheMixedBars()
        Start()
        Main().VScrollBarJoyX.Value = 5000
        Main().VScrollBarJoyEx2.Value = 12000
        Run(200)
        Assert.That({Mixer().VScrollBarMixX.Value, Mixer().VScrollBarMixEx2.Value}, [Is].EqualTo({5000, 12000}))
        Mixer().ComboBoxTypeX.SelectedIndex = 1
        Mixer().tbMiddleX.Text = ""
        Main().VScrollBar1.Value = 1000
        Run(200)
        ' 1000 \ 128 = 7 in the first frame byte proves the cycle still reached the frame after
        ' the mixer met the empty box.
        Assert.That(ShownFrame()(1), [Is].EqualTo(1000 \ 128), "a cleared Middle Pos box stops no cycle")
    End Sub

    <Test> Public Sub IntegratorAddsTheAxisOffsetOverSensUntilTheResetButton()
        Start()
        Mixer().ComboBoxTypeX.SelectedIndex = 1
        Main().VScrollBarJoyX.Value = 9192
        Mixer().mixerTasks()
        Mixer().mixerTasks()
        ' The offset from the middle is 9192 - 8192 = 1000; over the default Sens of 10 that adds
        ' 100 per call, so two calls reach 8192 + 200.
        Assert.That(Mixer().VScrollBarMixX.Value, [Is].EqualTo(8192 + 2 * 100))
        Main().VScrollBarJoyX.Value = 7692
        Mixer().mixerTasks()
        ' An offset of -500 subtracts 50: 8392 - 50 = 8342.
        Assert.That(Mixer().VScrollBarMixX.Value, [Is].EqualTo(8342))
        Mixer().tbResetPosX.Text = "3000"
        Main().CheckBoxButton1.Checked = True
        Mixer().mixerTasks()
        ' Reset combo box default "1" watches CheckBoxButton1; while it is held the bar jumps to
        ' the Reset Pos value.
        Assert.That(Mixer().VScrollBarMixX.Value, [Is].EqualTo(3000), "held reset button")
        Main().CheckBoxButton1.Checked = False
        Mixer().VScrollBarMixX.Value = 16350
        Main().VScrollBarJoyX.Value = 9192
        Mixer().mixerTasks()
        ' 16350 + 100 = 16450 is cut to the top of the range.
        Assert.That(Mixer().VScrollBarMixX.Value, [Is].EqualTo(16383), "clamped")
    End Sub

    <Test> Public Sub InputFieldSetsPerMilleOfTheMaximum()
        Start()
        Mixer().ComboBoxTypeY.SelectedIndex = 2
        Mixer().tbDestPosY.Text = "250"
        Mixer().mixerTasks()
        ' 250 per mille is a quarter of the range, 4096.
        Assert.That(Mixer().VScrollBarMixY.Value, [Is].EqualTo(4096))
    End Sub

    <Test> Public Sub ButtonTypeStepsWhileMinusOrPlusIsHeld()
        Start()
        Mixer().ComboBoxTypeZ.SelectedIndex = 3
        Mixer().tbSensZ.Text = "20"
        Mixer().mixerTasks()
        Assert.That(Mixer().VScrollBarMixZ.Value, [Is].EqualTo(8192), "nothing held")
        Main().CheckBoxButton2.Checked = True
        Mixer().mixerTasks()
        ' With Minus on button 2 and Sens 20, one call steps down by 50.
        Assert.That(Mixer().VScrollBarMixZ.Value, [Is].EqualTo(8142), "minus")
        Main().CheckBoxButton3.Checked = True
        Mixer().mixerTasks()
        ' With both buttons held, plus wins and steps back up by 50.
        Assert.That(Mixer().VScrollBarMixZ.Value, [Is].EqualTo(8192), "both: plus")
    End Sub

    <Test> Public Sub ManualLeavesTheBarToTheUser()
        Start()
        Mixer().ComboBoxTypeRx.SelectedIndex = 4
        Mixer().VScrollBarMixRx.Value = 1234
        Main().VScrollBarJoyRx.Value = 9000
        Mixer().mixerTasks()
        Assert.That(Mixer().VScrollBarMixRx.Value, [Is].EqualTo(1234))
    End Sub

    <Test> Public Sub ExpoSquaresTheDistanceFromTheMiddle()
        Start()
        Mixer().ComboBoxTypeRz.SelectedIndex = 5
        Main().VScrollBarJoyRz.Value = 12288
        Mixer().mixerTasks()
        ' A distance of 4096 above the middle becomes 4096² / 8192 = 2048, so 8192 + 2048; below
        ' the middle the sign is kept, 8192 - 2048 = 6144.
        Assert.That(Mixer().VScrollBarMixRz.Value, [Is].EqualTo(10240))
        Main().VScrollBarJoyRz.Value = 4096
        Mixer().mixerTasks()
        Assert.That(Mixer().VScrollBarMixRz.Value, [Is].EqualTo(6144))
    End Sub

    <Test> Public Sub InvertMirrorsTheResult()
        Start()
        Mixer().CheckBoxInvertE1.Checked = True
        Main().VScrollBarJoyEx1.Value = 5000
        Mixer().mixerTasks()
        Assert.That(Mixer().VScrollBarMixEx1.Value, [Is].EqualTo(16383 - 5000), "1:1")
        Mixer().ComboBoxTypeE1.SelectedIndex = 1
        Main().VScrollBarJoyEx1.Value = 9192
        Mixer().mixerTasks()
        ' The expectation inverts 5000 plus one Integrator step of 100, so the Integrator builds
        ' on the value before inversion, not on the 11383 shown.
        Assert.That(Mixer().VScrollBarMixEx1.Value, [Is].EqualTo(16383 - (5000 + 100)), "Integrator")
    End Sub

    <Test> Public Sub MixedAxesAreWrittenToTheirChosenServoChannels()
        Start()
        Mixer().ComboBoxTypeRz.SelectedIndex = 4
        Mixer().VScrollBarMixRz.Value = 1000
        Main().ComboBoxJoyRz.SelectedIndex = 2
        Main().VScrollBarJoyY.Value = 2000
        Run(200)
        ' The mixed axes reach the servo bars only while the joystick-to-channel box is checked.
        Assert.That(Main().VScrollBar3.Value, [Is].EqualTo(8192), "not written while unchecked")
        Main().cbJoystickToPPMChannelActive.Checked = True
        Run(200)
        ' Y keeps its default channel 2, and Rz at index 2 goes to channel 3; both values then
        ' appear as high and low seven-bit halves in frame bytes 3 to 6.
        Assert.That({Main().VScrollBar2.Value, Main().VScrollBar3.Value}, [Is].EqualTo({2000, 1000}))
        Assert.That(ShownFrame().Skip(3).Take(4), [Is].EqualTo({2000 \ 128, 2000 Mod 128, 1000 \ 128, 1000 Mod 128}))
    End Sub

    <Test> Public Sub TheMixerWindowHidesOnCloseAndKeepsItsValues()
        Start()
        For Each row In Rows
            ' Every row starts as 1:1 with Reset on button 1, Minus on 2 and Plus on 3.
            Assert.That(CType(Box("ComboBoxType" & row), ComboBox).SelectedItem, [Is].EqualTo("1:1"), row)
            Assert.That(CType(Box("ComboBoxReset" & row), ComboBox).SelectedItem, [Is].EqualTo("1"), row)
            Assert.That(CType(Box("ComboBoxMinus" & row), ComboBox).SelectedItem, [Is].EqualTo("2"), row)
            Assert.That(CType(Box("ComboBoxPlus" & row), ComboBox).SelectedItem, [Is].EqualTo("3"), row)
        Next
        Dim window As MixerForm = Mixer()
        window.tbSensX.Text = "33"
        ' Close only hides the window, so the same instance, with its typed text, comes back
        ' through Button1.
        window.Close()
        Assert.That(window.Visible, [Is].False)
        Assert.That(window.IsDisposed, [Is].False)
        Main().Button1.PerformClick()
        Assert.That(Mixer(), [Is].SameAs(window))
        Assert.That(window.Visible)
        Assert.That(window.tbSensX.Text, [Is].EqualTo("33"))
        Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        ' Called directly so the event args can be read back; on a system shutdown the close is
        ' not cancelled.
        GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(window, {shutdown})
        Assert.That(shutdown.Cancel, [Is].False, "a shutdown closes it")
    End Sub

    <Test> Public Sub EveryHalfSecondTheBoxesThatTheTypeUsesTurnGreen()
        Start()
        Dim boxes As String() = {"tbMiddle", "tbSens", "tbResetPos", "tbDestPos", "ComboBoxReset", "ComboBoxMinus", "ComboBoxPlus"}
        Dim used As String()() = {
            New String() {},
            New String() {"tbMiddle", "tbSens", "tbResetPos", "ComboBoxReset"},
            New String() {"tbDestPos"},
            New String() {"tbSens", "ComboBoxMinus", "ComboBoxPlus"},
            New String() {},
            New String() {"tbMiddle"}}
        For type As Integer = 0 To 5
            Mixer().ComboBoxTypeRy.SelectedIndex = type
            ' Waits past one half-second tick so the colours are refreshed for the newly chosen
            ' type.
            Run(600)
            For Each name In boxes
                Dim expected As Color = If(used(type).Contains(name), Color.LightGreen, Color.White)
                Assert.That(Box(name & "Ry").BackColor, [Is].EqualTo(expected), name & " with type " & type)
            Next
        Next
    End Sub

    <Test> Public Sub ABoxBelowOneOrNotANumberBecomesTenMarkedRed()
        Start()
        ' Each case is below 1 or not a number; the box is reset to 10 and turned red.
        For Each c In {(Mixer().tbSensX, "0"), (Mixer().tbResetPosE1, "abc"), (Mixer().tbDestPosRz, "")}
            c.Item1.Text = c.Item2
            Assert.That(c.Item1.Text, [Is].EqualTo("10"), c.Item1.Name)
            Assert.That(c.Item1.BackColor, [Is].EqualTo(Color.Red), c.Item1.Name)
        Next
        ' 1 is the lowest accepted value and keeps its colour.
        Mixer().tbSensY.Text = "1"
        Assert.That(Mixer().tbSensY.Text, [Is].EqualTo("1"))
        Assert.That(Mixer().tbSensY.BackColor, [Is].Not.EqualTo(Color.Red))
    End Sub
End Class
