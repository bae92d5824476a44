''' <summary>Jobs 4, 5 and 3 on a serial port: the port of the board's stand-in, stubs/ppm-board.sh.</summary>
<TestFixture> Public Class SerialPortTests

    ''' <summary>
    ''' Names the port of the board that stubs/ppm-board.sh provides; the bytes it receives land in
    ''' the file named by PPM_RECEIVED.
    ''' </summary>
    Private ReadOnly port As String = Environment.GetEnvironmentVariable("PPM_PORT")

    Private Shared Function Received() As Byte()
        Return IO.File.ReadAllBytes(Environment.GetEnvironmentVariable("PPM_RECEIVED"))
    End Function

    Private Function OpenPort(ByVal name As String, ByVal baudRate As String) As List(Of String)
        Main().ComboBox1.SelectedItem = name
        Main().txtBaudrate.Text = baudRate
        Return Messages(AddressOf Main().btnOpenCom.PerformClick)
    End Function

    <Test> Public Sub OpenSendsFramesAtTheBaudRateAndCloseStopsThem()
        Start()
        Assert.That(OpenPort(port, "9600"), [Is].Empty)
        Assert.That(Main().SerialPort1.IsOpen)
        Assert.That({Main().btnOpenCom.Enabled, Main().btnCloseCom.Enabled}, [Is].EqualTo({False, True}))
        Assert.That(Main().SerialPort1.PortName, [Is].EqualTo(port))
        ' The port opens at the typed baud rate with 8 data bits, no parity and one stop bit.
        Assert.That({Main().SerialPort1.BaudRate, Main().SerialPort1.DataBits}, [Is].EqualTo({9600, 8}))
        Assert.That({Main().SerialPort1.Parity, Main().SerialPort1.StopBits}, [Is].EqualTo({IO.Ports.Parity.None, IO.Ports.StopBits.One}))
        Dim before As Integer = Received().Length
        Main().VScrollBar1.Value = 1000
        Run(300)
        ' Exactly one frame, the one shown, arrives after the change.
        Assert.That(Received().Skip(before), [Is].EqualTo(ShownFrame()))

        Main().btnCloseCom.PerformClick()
        Assert.That(Main().SerialPort1.IsOpen, [Is].False)
        Assert.That({Main().btnOpenCom.Enabled, Main().btnCloseCom.Enabled}, [Is].EqualTo({True, False}))
        Main().VScrollBar1.Value = 2000
        Run(300)
        ' After closing, the later change sends nothing, so the length grows by just the one
        ' 17-byte frame sent while open.
        Assert.That(Received().Length, [Is].EqualTo(before + 17))
    End Sub

    <Test> Public Sub WithoutAPortOrANumericBaudRateThePortStaysClosed()
        Start()
        ' A missing port name and a non-numeric baud rate each give one message naming the
        ' exception type, and the buttons stay as before.
        For Each c In {(CStr(Nothing), "9600", "ArgumentNullException"), (port, "abc", "InvalidCastException")}
            Dim shown As List(Of String) = OpenPort(c.Item1, c.Item2)
            Assert.That(shown, Has.Count.EqualTo(1))
            Assert.That(shown(0), Does.Contain(c.Item3))
            Assert.That(Main().SerialPort1.IsOpen, [Is].False)
            Assert.That({Main().btnOpenCom.Enabled, Main().btnCloseCom.Enabled}, [Is].EqualTo({True, False}))
        Next
    End Sub

    <Test> Public Sub OnlyACycleInWhichAByteChangedSendsTheShownFrame()
        Start()
        ' Lets a first frame be computed before the port opens, so the idle check below sees no
        ' change.
        Run(200)
        OpenPort(port, "9600")
        Dim before As Integer = Received().Length
        Run(200)
        Assert.That(Received().Length, [Is].EqualTo(before), "nothing changed")
        For Each change As Action In {Sub() Main().VScrollBar8.Value = 16383, Sub() Main().VScrollBar8_Offset.Value = -100, Sub() Main().CheckBoxPositvePPM.Checked = False}
            change()
            Run(200)
            Assert.That(Received().Skip(Received().Length - 17), [Is].EqualTo(ShownFrame()))
        Next
        ' Three changes, three frames of 17 bytes; unchanged cycles add nothing.
        Assert.That(Received().Length, [Is].EqualTo(before + 3 * 17))
    End Sub

    <Test> Public Sub ClosingTheMainWindowClosesThePort()
        Start()
        OpenPort(port, "9600")
        Dim window As MainForm = Main()
        ' Starts as True so the assertion also fails if FormClosed is never raised.
        Dim openWhenClosed As Boolean = True
        AddHandler window.FormClosed, Sub() openWhenClosed = window.SerialPort1.IsOpen
        window.Close()
        Assert.That(openWhenClosed, [Is].False)
    End Sub
End Class
