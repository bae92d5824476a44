' Stand-in for Managed DirectX's DirectInput (a Windows DLL that is not to be had here), with only
' the members that the program calls. It offers one game controller, read from the text file that
' the environment variable PPM_JOYSTICK names; unset, or without the file, no controller is
' attached. The file holds one "Name value" pair a line: X, Y, Z, Rx, Ry, Rz, Slider0 and Slider1
' at raw positions from 0 to 65535 (a missing axis is at rest in the middle), Button0 to Button7
' at 1 when pressed (missing: released). Each Poll reads the file afresh.
Namespace Microsoft.DirectX.DirectInput

    Public Enum DeviceClass
        GameControl = 4
    End Enum

    Public Enum EnumDevicesFlags
        AttachedOnly = 1
    End Enum

    <Flags()> Public Enum CooperativeLevelFlags
        NonExclusive = 2
        Background = 8
    End Enum

    <Flags()> Public Enum DeviceObjectTypeFlags
        Axis = 3
    End Enum

    Public Enum ParameterHow
        ById = 2
    End Enum

    Public Enum DeviceDataFormat
        Joystick = 3
    End Enum

    Public Class InputException
        Inherits Exception
    End Class

    Public Class NotAcquiredException
        Inherits InputException
    End Class

    Public Class InputLostException
        Inherits InputException
    End Class

    Public Structure InputRange
        Public Min As Integer
        Public Max As Integer

        Public Sub New(ByVal min As Integer, ByVal max As Integer)
            Me.Min = min
            Me.Max = max
        End Sub
    End Structure

    Public Class DeviceInstance
        Public ReadOnly InstanceGuid As Guid
        Public ReadOnly InstanceName As String

        Friend Sub New(ByVal instanceGuid As Guid, ByVal instanceName As String)
            Me.InstanceGuid = instanceGuid
            Me.InstanceName = instanceName
        End Sub
    End Class

    Public Class DeviceList
        Inherits List(Of DeviceInstance)
    End Class

    Public NotInheritable Class Manager
        Friend Shared ReadOnly JoystickGuid As New Guid("5f0e4a8c-2d3b-4c61-9a7e-0b1c2d3e4f50")

        ''' <summary>The joystick file, or Nothing when no controller is attached.</summary>
        Friend Shared Function JoystickFile() As String
            Dim file As String = Environment.GetEnvironmentVariable("PPM_JOYSTICK")
            If String.IsNullOrEmpty(file) OrElse Not IO.File.Exists(file) Then Return Nothing
            Return file
        End Function

        Friend Shared Function Describe(ByVal file As String) As DeviceInstance
            Return New DeviceInstance(JoystickGuid, "PPM joystick stand-in reading " & file)
        End Function

        Public Shared Function GetDevices(ByVal kind As DeviceClass, ByVal flags As EnumDevicesFlags) As DeviceList
            Dim devices As New DeviceList()
            Dim file As String = JoystickFile()
            If kind = DeviceClass.GameControl AndAlso file IsNot Nothing Then devices.Add(Describe(file))
            Return devices
        End Function
    End Class

    Public Class DeviceObjectInstance
        Public ReadOnly ObjectId As Integer

        Friend Sub New(ByVal objectId As Integer)
            Me.ObjectId = objectId
        End Sub
    End Class

    Public Class DeviceProperties
        Friend ReadOnly Ranges As New Dictionary(Of Integer, InputRange)

        ''' <summary>
        ''' The how argument is ignored in this stub, which always takes objectId as an object ID,
        ''' whereas DirectInput reads it by ID or by offset as how says.
        ''' </summary>
        Public Sub SetRange(ByVal how As ParameterHow, ByVal objectId As Integer, ByVal range As InputRange)
            Ranges(objectId) = range
        End Sub
    End Class

    Public Class JoystickState
        Private ReadOnly axes As Integer()
        Private ReadOnly buttons As Byte()

        Friend Sub New(ByVal axes As Integer(), ByVal buttons As Byte())
            Me.axes = axes
            Me.buttons = buttons
        End Sub

        Public ReadOnly Property X As Integer
            Get
                Return axes(0)
            End Get
        End Property

        Public ReadOnly Property Y As Integer
            Get
                Return axes(1)
            End Get
        End Property

        Public ReadOnly Property Z As Integer
            Get
                Return axes(2)
            End Get
        End Property

        Public ReadOnly Property Rx As Integer
            Get
                Return axes(3)
            End Get
        End Property

        Public ReadOnly Property Ry As Integer
            Get
                Return axes(4)
            End Get
        End Property

        Public ReadOnly Property Rz As Integer
            Get
                Return axes(5)
            End Get
        End Property

        Public Function GetSlider() As Integer()
            Return New Integer() {axes(6), axes(7)}
        End Function

        Public Function GetButtons() As Byte()
            Return CType(buttons.Clone(), Byte())
        End Function
    End Class

    Public Class Device
        Implements IDisposable
        ' ObjectId: the object's type bits, and its number in the next byte.
        Private Const AbsoluteAxis As Integer = 2
        Private Const PushButton As Integer = 4
        Private Shared ReadOnly AxisNames As String() = {"X", "Y", "Z", "Rx", "Ry", "Rz", "Slider0", "Slider1"}
        Private Const ButtonCount As Integer = 8

        Private ReadOnly file As String
        Private acquired As Boolean
        Private state As JoystickState

        Public ReadOnly Objects As New List(Of DeviceObjectInstance)
        Public ReadOnly Properties As New DeviceProperties()
        Public ReadOnly DeviceInformation As DeviceInstance

        ''' <summary>
        ''' The instanceGuid argument is ignored in this stub, which always opens its one
        ''' file-backed controller, whereas DirectInput opens the device that the GUID names.
        ''' </summary>
        Public Sub New(ByVal instanceGuid As Guid)
            file = Manager.JoystickFile()
            DeviceInformation = Manager.Describe(file)
            For i As Integer = 0 To AxisNames.Length - 1
                Objects.Add(New DeviceObjectInstance(AbsoluteAxis Or (i << 8)))
            Next
            For i As Integer = 0 To ButtonCount - 1
                Objects.Add(New DeviceObjectInstance(PushButton Or (i << 8)))
            Next
        End Sub

        ''' <summary>
        ''' Empty body: the window and flags are ignored in this stub, whereas DirectInput applies
        ''' the cooperative level to the device.
        ''' </summary>
        Public Sub SetCooperativeLevel(ByVal window As Object, ByVal flags As CooperativeLevelFlags)
        End Sub

        ''' <summary>
        ''' Empty body: the format is ignored in this stub, whereas DirectInput sets the layout of
        ''' the device's state data.
        ''' </summary>
        Public Sub SetDataFormat(ByVal format As DeviceDataFormat)
        End Sub

        ''' <summary>Releases the controller; a later read acquires it again.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            acquired = False
        End Sub

        Public Sub Acquire()
            acquired = True
            Poll()
        End Sub

        ''' <summary>Reads the joystick file afresh; before Acquire it throws NotAcquiredException.</summary>
        Public Sub Poll()
            If Not acquired Then Throw New NotAcquiredException()
            Dim values As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For Each line As String In IO.File.ReadAllLines(file)
                Dim parts As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If parts.Length = 2 Then values(parts(0)) = CInt(parts(1))
            Next
            Dim axes(AxisNames.Length - 1) As Integer
            For i As Integer = 0 To AxisNames.Length - 1
                Dim raw As Integer
                If Not values.TryGetValue(AxisNames(i), raw) Then raw = 32768
                Dim range As InputRange
                If Not Properties.Ranges.TryGetValue(AbsoluteAxis Or (i << 8), range) Then range = New InputRange(0, 65535)
                axes(i) = CInt(range.Min + raw * CDbl(range.Max - range.Min) / 65535)
            Next
            Dim buttons(ButtonCount - 1) As Byte
            For i As Integer = 0 To ButtonCount - 1
                Dim pressed As Integer
                If values.TryGetValue("Button" & i, pressed) AndAlso pressed = 1 Then buttons(i) = 128
            Next
            state = New JoystickState(axes, buttons)
        End Sub

        Public ReadOnly Property CurrentJoystickState As JoystickState
            Get
                If Not acquired Then Throw New NotAcquiredException()
                Return state
            End Get
        End Property
    End Class
End Namespace
