Imports Info = PPM_Generator_Tester.My.MyProject

''' <summary>Jobs 1, 2, 3, 5, 6 and 7: the main window, its settings and its frames.</summary>
<TestFixture> Public Class MainWindowTests

    ''' <summary>
    ''' Built with a backslash rather than Path.Combine, so it must match the path text that the
    ''' program's own messages show.
    ''' </summary>
    Private Shared ReadOnly SettingsPath As String = Info.Application.Info.DirectoryPath & "\settings.xml"

    <Test> Public Sub StartShowsBothWindowsAndTheSerialPortsUntilTheMainWindowCloses()
        Main().Dispose()
        Mixer().Dispose()
        Dim window As MainForm = Main()
        Dim seen As New List(Of String)
        AddHandler window.Shown,
            Sub()
                seen.Add(window.Text)
                seen.Add(Mixer().Visible.ToString())
                seen.AddRange(window.ComboBox1.Items.Cast(Of String)())
                ' Closing through BeginInvoke runs after Shown has finished, so the message loop
                ' started below ends on its own once the values are recorded.
                window.BeginInvoke(New Action(AddressOf window.Close))
            End Sub
        ' Runs the program's real entry point with its own message loop; Messages answers the
        ' missing-settings box that would otherwise block it.
        Messages(Sub() PPM_Generator_Tester.My.MyApplication.Main({}))
        Assert.That(window.IsDisposed)
        ' The title is the assembly title and version joined by one space, followed by "True" for
        ' the visible mixer and then the serial port names in the order the system lists them.
        Assert.That(seen, [Is].EqualTo({Info.Application.Info.Title & " " & Info.Application.Info.Version.ToString(), "True"}.Concat(Info.Computer.Ports.SerialPortNames)))
    End Sub

    <Test> Public Sub StartRestoresTheSavedSettings()
        Dim saved As New MainForm.Settings With {
            .ComboBoxJoyX_SelectedIndex = 5, .ComboBoxTypeY_SelectedIndex = 3, .ComboBoxResetY_SelectedIndex = 4,
            .ComboBoxMinusY_SelectedIndex = 6, .ComboBoxPlusY_SelectedIndex = 7, .tbMiddleY_Text = 100,
            .tbSensY_Text = 20, .tbDestPosY_Text = 300, .tbResetPosY_Text = 400, .CheckBoxInvertY = True,
            .VScrollBarMixY = 1234, .VScrollBar2 = 2000, .VScrollBar2_Offset = -500, .VScrollBarJoyZ = 3000,
            .tbCycleTime = 40, .ComboBoxChannels = 2, .CheckBoxPositvePPM = False,
            .CheckBoxPulseRangeExtension = True, .TextBoxName3 = "Throttle"}

        ' An empty list shows that a settings file that is present and readable raises no message
        ' box.
        Assert.That(Start(settings:=saved), [Is].Empty)

        Assert.That(Main().ComboBoxJoyX.SelectedIndex, [Is].EqualTo(5))
        Assert.That({Mixer().ComboBoxTypeY.SelectedIndex, Mixer().ComboBoxResetY.SelectedIndex, Mixer().ComboBoxMinusY.SelectedIndex, Mixer().ComboBoxPlusY.SelectedIndex}, [Is].EqualTo({3, 4, 6, 7}))
        Assert.That({Mixer().tbMiddleY.Text, Mixer().tbSensY.Text, Mixer().tbDestPosY.Text, Mixer().tbResetPosY.Text}, [Is].EqualTo({"100", "20", "300", "400"}))
        Assert.That(Mixer().CheckBoxInvertY.Checked)
        Assert.That(Mixer().VScrollBarMixY.Value, [Is].EqualTo(1234))
        Assert.That({Main().VScrollBar2.Value, Main().VScrollBar2_Offset.Value, Main().VScrollBarJoyZ.Value}, [Is].EqualTo({2000, -500, 3000}))
        Assert.That(Main().tbCycleTime.Text, [Is].EqualTo("40"))
        ' A saved index of 2 shows the item "4", so the file stores the list position, not the
        ' channel count.
        Assert.That(Main().ComboBoxChannels.SelectedItem, [Is].EqualTo("4"))
        Assert.That(Main().CheckBoxPositvePPM.Checked, [Is].False)
        Assert.That(Main().CheckBoxPulseRangeExtension.Checked)
        Assert.That(Mixer().TextBoxName3.Text, [Is].EqualTo("Throttle"))
    End Sub

    <Test> Public Sub StartWithoutSettingsSaysSoAndKeepsTheDefaults()
        ' Without the file, the message names the full path and every control keeps its designer
        ' default; bars start at 8192, the middle of 0 to 16383.
        Assert.That(Start(), [Is].EqualTo({"Autosaved settings missing: " & SettingsPath}))
        Assert.That(Main().tbCycleTime.Text, [Is].EqualTo("25"))
        Assert.That(Main().CheckBoxPositvePPM.Checked)
        Assert.That(Main().ComboBoxJoyE2.SelectedItem, [Is].EqualTo("8"))
        Assert.That({Main().VScrollBar3.Value, Main().VScrollBar3_Offset.Value}, [Is].EqualTo({8192, 0}))
        Assert.That(Mixer().tbMiddleX.Text, [Is].EqualTo("8192"))
    End Sub

    <Test> Public Sub ClosingTheMainWindowSavesTheSettings()
        Start()
        Main().ComboBoxJoyRx.SelectedIndex = 6
        Mixer().ComboBoxTypeZ.SelectedIndex = 2
        Mixer().tbDestPosZ.Text = "750"
        ' An empty Middle Pos box does not stop the save; it is written as 0, as the check of
        ' tbMiddleX_Text below shows.
        Mixer().tbMiddleX.Text = ""
        Mixer().TextBoxName1.Text = "Roll"
        Main().VScrollBar4.Value = 1000
        Main().VScrollBar4_Offset.Value = -8000
        Main().tbCycleTime.Text = "60"
        Main().CheckBoxPulseRangeExtension.Checked = True
        Dim window As MainForm = Main()

        Assert.That(Messages(AddressOf window.Close), [Is].Empty)

        Assert.That(window.IsDisposed)
        Dim saved As MainForm.Settings
        Using file As New IO.StreamReader(SettingsFile())
            saved = CType(New Xml.Serialization.XmlSerializer(GetType(MainForm.Settings)).Deserialize(file), MainForm.Settings)
        End Using
        Assert.That(saved.ComboBoxJoyRx_SelectedIndex, [Is].EqualTo(6))
        Assert.That(saved.ComboBoxTypeZ_SelectedIndex, [Is].EqualTo(2))
        Assert.That({saved.tbDestPosZ_Text, saved.tbMiddleX_Text}, [Is].EqualTo({750, 0}))
        Assert.That(saved.TextBoxName1, [Is].EqualTo("Roll"))
        Assert.That({saved.VScrollBar4, saved.VScrollBar4_Offset}, [Is].EqualTo({1000, -8000}))
        Assert.That(saved.tbCycleTime, [Is].EqualTo(60))
        Assert.That(saved.CheckBoxPulseRangeExtension)
    End Sub

    <Test> Public Sub AFailedSaveIsReportedAndTheWindowStillCloses()
        Start()
        ' A directory at the settings path makes writing the file fail, which the program must
        ' report without blocking the close.
        IO.Directory.CreateDirectory(SettingsFile())
        Try
            Dim window As MainForm = Main()
            Assert.That(Messages(AddressOf window.Close), [Is].EqualTo({"Couldn't save autosaved settings: " & SettingsPath}))
            Assert.That(window.IsDisposed)
        Finally
            ' The directory has to go, or later tests could not write settings.xml as a file at
            ' the same path again.
            IO.Directory.Delete(SettingsFile())
        End Try
    End Sub

    <Test> Public Sub EachCycleShowsTheFrameOfTheServoAndOffsetBars()
        Start()
        Main().VScrollBar1.Value = 1000
        Main().VScrollBar1_Offset.Value = 234
        Main().VScrollBar8.Value = 300
        Run(200)
        ' Seventeen bytes: a header, then two bytes per channel for eight channels. Channel 1 is
        ' 1000 + 234 = 1234, and 1234 \ 128 = 9 with 1234 Mod 128 = 82 = 0x52; channel 8 is 300 =
        ' 2 × 128 + 44, giving 0x2 0x2C; the rest are 8192 = 0x40 0x00.
        Assert.That(Main().txtTx.Text, [Is].EqualTo("0x81 0x9 0x52 0x40 0x00 0x40 0x00 0x40 0x00 0x40 0x00 0x40 0x00 0x40 0x00 0x2 0x2C"))
        Assert.That(ShownFrame(), [Is].EqualTo(Main().dataOutput))
    End Sub

    <Test> Public Sub TheHeaderCarriesPolarityChannelCountAndRangeExtension()
        Start()
        ' From 0x80, positive polarity adds 1, the channel index adds twice itself, and range
        ' extension adds 8: (True, 3, True) gives 0x80 + 1 + 6 + 8 = 0x8F. An index of -1 counts
        ' as 0, giving 0x89.
        For Each c In {(False, 0, False, &H80), (True, 0, False, &H81), (False, 1, False, &H82), (True, 2, False, &H85),
                       (False, 3, False, &H86), (False, 0, True, &H88), (True, 3, True, &H8F), (True, -1, True, &H89)}
            Main().CheckBoxPositvePPM.Checked = c.Item1
            Main().ComboBoxChannels.SelectedIndex = c.Item2
            Main().CheckBoxPulseRangeExtension.Checked = c.Item3
            Run(200)
            Assert.That(ShownFrame()(0), [Is].EqualTo(c.Item4), c.ToString())
        Next
        ' After the -1 case the combo box is left back on its first entry, the 8-channel setting.
        Assert.That(Main().ComboBoxChannels.SelectedIndex, [Is].EqualTo(0), "no channel count chosen becomes 8")
    End Sub

    <Test> Public Sub ValuesAreClampedAndSplitIntoTwoSevenBitBytes()
        Start()
        Main().VScrollBar1.Value = 16000
        Main().VScrollBar1_Offset.Value = 8000
        Main().VScrollBar2.Value = 100
        Main().VScrollBar2_Offset.Value = -8000
        Main().VScrollBar3.Value = 16383
        Main().VScrollBar3_Offset.Value = -1
        Run(200)
        ' Servo plus offset is clamped to 0..16383 before splitting: 24000 becomes 0x7F 0x7F, a
        ' negative sum becomes 0 0, and 16382 = 127 × 128 + 126 gives 0x7F 0x7E.
        Assert.That(ShownFrame().Skip(1).Take(6), [Is].EqualTo({&H7F, &H7F, 0, 0, &H7F, &H7E}))
    End Sub

    <Test> Public Sub CycleTimeSetsTheSendIntervalWithinItsRules()
        Start()
        ' Each pair gives the typed text and the text that remains: below 10 is raised to 10, and
        ' text that is not a number, or is empty, becomes 50. The send timer's interval then
        ' follows the remaining value.
        For Each c In {("100", "100"), ("5", "10"), ("abc", "50"), ("", "50")}
            Main().tbCycleTime.Text = c.Item1
            Assert.That(Main().tbCycleTime.Text, [Is].EqualTo(c.Item2))
            Run(200)
            Assert.That(Main().TmrSendData.Interval, [Is].EqualTo(CInt(c.Item2)))
        Next
    End Sub

    <Test> Public Sub DraggingABarShowsItsNewValue()
        Start()
        ' Scroll is raised through the protected OnScroll, because setting Value alone would not
        ' raise it; each bar gets a different value so a stale TextBox1 cannot pass.
        Dim onScroll As Reflection.MethodInfo = GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim value As Integer = 100
        For Each bar As ScrollBar In {Main().VScrollBar3, Main().VScrollBar6_Offset, Main().VScrollBarJoyRy, Main().VScrollBarJoyEx1}
            value += 1
            onScroll.Invoke(bar, {New ScrollEventArgs(ScrollEventType.ThumbTrack, value)})
            Assert.That(Main().TextBox1.Text, [Is].EqualTo(value.ToString()), bar.Name)
        Next
    End Sub
End Class
