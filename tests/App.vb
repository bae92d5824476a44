Imports System.Reflection

''' <summary>
''' Runs the program's own windows, its default instances MainForm and MixerForm, in the test
''' process, and answers its message boxes.
''' </summary>
Public Module App

    Public Function Main() As MainForm
        Return PPM_Generator_Tester.My.MyProject.Forms.MainForm
    End Function

    Public Function Mixer() As MixerForm
        Return PPM_Generator_Tester.My.MyProject.Forms.MixerForm
    End Function

    Public Function SettingsFile() As String
        Return IO.Path.Combine(PPM_Generator_Tester.My.MyProject.Application.Info.DirectoryPath, "settings.xml")
    End Function

    ''' <summary>
    ''' Starts the program afresh, as its start does: both windows are made anew and MainForm is
    ''' shown, with the joystick file given (Nothing: no controller) and the settings given in
    ''' settings.xml (Nothing: no file). Returns the messages shown.
    ''' </summary>
    Public Function Start(Optional ByVal joystick As String = Nothing, Optional ByVal settings As MainForm.Settings = Nothing) As List(Of String)
        Main().Dispose()
        Mixer().Dispose()
        Environment.SetEnvironmentVariable("PPM_JOYSTICK", joystick)
        IO.File.Delete(SettingsFile())
        If settings IsNot Nothing Then
            Using file As New IO.StreamWriter(SettingsFile())
                Dim serializer As New Xml.Serialization.XmlSerializer(GetType(MainForm.Settings))
                serializer.Serialize(file, settings)
            End Using
        End If
        Return Messages(Sub() Main().Show())
    End Function

    ''' <summary>Runs the action, closing each message box that it shows; returns their texts.</summary>
    Public Function Messages(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim answer As New Timer With {.Interval = 20}
        AddHandler answer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If box.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    End If
                Next
            End Sub
        answer.Start()
        Try
            action()
        Finally
            answer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Lets the program's timers run for the given time.</summary>
    Public Sub Run(ByVal milliseconds As Integer)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>The bytes that "Data to Tx" shows.</summary>
    Public Function ShownFrame() As Byte()
        Return Main().txtTx.Text.Split(" "c).Select(Function(hex) Convert.ToByte(hex, 16)).ToArray()
    End Function
End Module
