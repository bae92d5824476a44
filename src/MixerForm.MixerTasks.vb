Partial Public Class MixerForm
    ''' <summary>
    ''' Computes all eight mix channels from the main form's axis bars and button checkboxes and
    ''' writes them to this form's mix bars. Joystick and triggered channels add to the bar's
    ''' current value, so each call is one step and their speed of change follows how often this
    ''' runs. Empty or non-numeric text in a middle, sensitivity, reset or destination box makes
    ''' CDbl or CInt throw, which leaves the later channels unchanged for this call.
    ''' </summary>
    Public Sub mixerTasks()
        'get the button values
        buttonArray(1) = MainForm.CheckBoxButton1.Checked
        buttonArray(2) = MainForm.CheckBoxButton2.Checked
        buttonArray(3) = MainForm.CheckBoxButton3.Checked
        buttonArray(4) = MainForm.CheckBoxButton4.Checked
        buttonArray(5) = MainForm.CheckBoxButton5.Checked
        buttonArray(6) = MainForm.CheckBoxButton6.Checked
        buttonArray(7) = MainForm.CheckBoxButton7.Checked
        buttonArray(8) = MainForm.CheckBoxButton8.Checked

        '
        '   Joystick X
        '
        'mix x
        Dim posX As Integer = MainForm.VScrollBarJoyX.Value
        ' Combo item 1 is joystick, 2 fixed, 3 triggered and 5 nonlin. Items 0 and 4 match no
        ' Case, so the raw main-form axis value goes straight to the clamp.
        Select Case ComboBoxTypeX.SelectedIndex - 1
            ' Rate mode: the stick's offset from the middle is added to the channel's current
            ' value, so holding the stick off centre keeps moving the output. Every assignment to
            ' the Integer pos rounds half to even. Example: axis 614, middle 500 and sensitivity 4
            ' give 114, then 28.5 rounds to 28, which is added to the current value. A sensitivity
            ' of 0 gives an infinite or NaN quotient, and the Integer conversion throws
            ' OverflowException.
            Case 0 'joystick
                'reload again, maybe it has changed
                posX = MainForm.VScrollBarJoyX.Value
                'subtract middle
                posX = posX - CDbl(tbMiddleX.Text)
                'devide by sensitivity factor
                posX = posX / CDbl(tbSensX.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertX.Checked Then
                    ' With invert on, the bar holds the mirrored value, so it is mirrored back
                    ' first. All arithmetic then runs in non-inverted units, and the write below
                    ' mirrors it again. Example: Maximum 1000 and the bar at 300 give a working
                    ' value of 700.
                    posX = posX + VScrollBarMixX.Maximum - VScrollBarMixX.Value
                Else
                    posX = posX + VScrollBarMixX.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetX.SelectedIndex + 1) Then
                    ' Replaces the stick step while the chosen button's checkbox is checked. The
                    ' reset position is taken as raw bar units, not per mille as in fixed mode,
                    ' and CInt rounds it.
                    posX = CInt(tbResetPosX.Text)
                End If
            ' Absolute, not accumulated: the destination is read as per mille of the bar's
            ' Maximum. Example: 250 with Maximum 2000 gives 500. Invert is still applied at the
            ' write, so with it on the bar ends at Maximum minus 500.
            Case 1 'fixed
                'calc fixed value
                posX = CDbl(tbDestPosX.Text) * VScrollBarMixX.Maximum / 1000
            ' Step mode: a held trigger adds plus or minus 1000 divided by sensitivity to the
            ' current value on each call. With sensitivity 100 the output moves 10 per call, and
            ' with neither trigger held it stays put.
            Case 2 'triggered
                'reset value
                posX = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusX.SelectedIndex + 1) Then posX = -1000
                ' This is checked after minus, so plus wins when both triggers are held.
                If buttonArray(ComboBoxPlusX.SelectedIndex + 1) Then posX = 1000
                'devide by sensitivity factor
                posX = posX / CDbl(tbSensX.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertX.Checked Then
                    posX = posX + VScrollBarMixX.Maximum - VScrollBarMixX.Value
                Else
                    posX = posX + VScrollBarMixX.Value
                End If
            ' Uses the raw axis value read before the Select, not the current bar value, and
            ' ignores sensitivity, reset and the invert read. The square flattens the response
            ' near the middle x0, while 0, x0 and 2*x0 map to themselves. Example: with x0 500,
            ' axis 750 gives 500*(0.5^2)+500 = 625 and axis 250 gives 375. A middle of 0 divides
            ' by zero, and CInt throws OverflowException.
            Case 4 'nonlin
                Dim sign As Integer = 1
                ' The middle is rounded to an Integer here, whereas joystick mode subtracts it as
                ' a Double.
                Dim x0 As Integer = CInt(tbMiddleX.Text)
                If posX - x0 < 0 Then sign = -1
                posX = CInt(sign * x0 * ((posX - x0) / x0) ^ 2 + x0)
        End Select
        ' Keeps the value inside the bar's range. This is what bounds the accumulating modes, and
        ' setting Value outside Minimum..Maximum would throw ArgumentOutOfRangeException.
        posX = Math.Max(Math.Min(posX, VScrollBarMixX.Maximum), VScrollBarMixX.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeX.SelectedIndex = 4 Then
            ' Mirrors the working value back into the bar, matching the un-mirroring done when it
            ' was read above. This write is skipped only when the type combo's SelectedIndex is 4.
            If CheckBoxInvertX.Checked Then posX = VScrollBarMixX.Maximum - posX
            VScrollBarMixX.Value = posX
        End If
        '
        '   Joystick Y
        '
        'mix y
        Dim posY As Integer = MainForm.VScrollBarJoyY.Value
        ' Same item mapping and steps as the X channel, on the Y controls.
        Select Case ComboBoxTypeY.SelectedIndex - 1
            Case 0 'joystick
                'reload again, maybe it has changed
                posY = MainForm.VScrollBarJoyY.Value
                'subtract middle
                posY = posY - CDbl(tbMiddleY.Text)
                'devide by sensitivity factor
                posY = posY / CDbl(tbSensY.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertY.Checked Then
                    posY = posY + VScrollBarMixY.Maximum - VScrollBarMixY.Value
                Else
                    posY = posY + VScrollBarMixY.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetY.SelectedIndex + 1) Then
                    posY = CInt(tbResetPosY.Text)
                End If
            Case 1 'fixed
                'calc fixed value
                posY = CDbl(tbDestPosY.Text) * VScrollBarMixY.Maximum / 1000
            Case 2 'triggered
                'reset value
                posY = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusY.SelectedIndex + 1) Then posY = -1000
                If buttonArray(ComboBoxPlusY.SelectedIndex + 1) Then posY = 1000
                'devide by sensitivity factor
                posY = posY / CDbl(tbSensY.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertY.Checked Then
                    posY = posY + VScrollBarMixY.Maximum - VScrollBarMixY.Value
                Else
                    posY = posY + VScrollBarMixY.Value
                End If
            Case 4 'nonlin
                Dim sign As Integer = 1
                Dim x0 As Integer = CInt(tbMiddleY.Text)
                If posY - x0 < 0 Then sign = -1
                posY = CInt(sign * x0 * ((posY - x0) / x0) ^ 2 + x0)
        End Select
        posY = Math.Max(Math.Min(posY, VScrollBarMixY.Maximum), VScrollBarMixY.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeY.SelectedIndex = 4 Then
            If CheckBoxInvertY.Checked Then posY = VScrollBarMixY.Maximum - posY
            VScrollBarMixY.Value = posY
        End If
        '
        '   Joystick Z
        '
        'mix z
        Dim posZ As Integer = MainForm.VScrollBarJoyZ.Value
        ' Same item mapping and steps as the X channel, on the Z controls.
        Select Case ComboBoxTypeZ.SelectedIndex - 1
            Case 0 'joystick
                'reload again, maybe it has changed
                posZ = MainForm.VScrollBarJoyZ.Value
                'subtract middle
                posZ = posZ - CDbl(tbMiddleZ.Text)
                'devide by sensitivity factor
                posZ = posZ / CDbl(tbSensZ.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertZ.Checked Then
                    posZ = posZ + VScrollBarMixZ.Maximum - VScrollBarMixZ.Value
                Else
                    posZ = posZ + VScrollBarMixZ.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetZ.SelectedIndex + 1) Then
                    posZ = CInt(tbResetPosZ.Text)
                End If
            Case 1 'fixed
                'calc fixed value
                posZ = CDbl(tbDestPosZ.Text) * VScrollBarMixZ.Maximum / 1000
            Case 2 'triggered
                'reset value
                posZ = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusZ.SelectedIndex + 1) Then posZ = -1000
                If buttonArray(ComboBoxPlusZ.SelectedIndex + 1) Then posZ = 1000
                'devide by sensitivity factor
                posZ = posZ / CDbl(tbSensZ.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertZ.Checked Then
                    posZ = posZ + VScrollBarMixZ.Maximum - VScrollBarMixZ.Value
                Else
                    posZ = posZ + VScrollBarMixZ.Value
                End If
            Case 4 'nonlin
                Dim sign As Integer = 1
                Dim x0 As Integer = CInt(tbMiddleZ.Text)
                If posZ - x0 < 0 Then sign = -1
                posZ = CInt(sign * x0 * ((posZ - x0) / x0) ^ 2 + x0)
        End Select
        posZ = Math.Max(Math.Min(posZ, VScrollBarMixZ.Maximum), VScrollBarMixZ.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeZ.SelectedIndex = 4 Then
            If CheckBoxInvertZ.Checked Then posZ = VScrollBarMixZ.Maximum - posZ
            VScrollBarMixZ.Value = posZ
        End If
        '
        '   Joystick Rx
        '
        'mix rx
        Dim posRx As Integer = MainForm.VScrollBarJoyRx.Value
        ' Same item mapping and steps as the X channel, on the Rx controls.
        Select Case ComboBoxTypeRx.SelectedIndex - 1
            Case 0 'joystick
                'reload again, maybe it has changed
                posRx = MainForm.VScrollBarJoyRx.Value
                'subtract middle
                posRx = posRx - CDbl(tbMiddleRx.Text)
                'devide by sensitivity factor
                posRx = posRx / CDbl(tbSensRx.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertRx.Checked Then
                    posRx = posRx + VScrollBarMixRx.Maximum - VScrollBarMixRx.Value
                Else
                    posRx = posRx + VScrollBarMixRx.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetRx.SelectedIndex + 1) Then
                    posRx = CInt(tbResetPosRx.Text)
                End If
            Case 1 'fixed
                'calc fixed value
                posRx = CDbl(tbDestPosRx.Text) * VScrollBarMixRx.Maximum / 1000
            Case 2 'triggered
                'reset value
                posRx = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusRx.SelectedIndex + 1) Then posRx = -1000
                If buttonArray(ComboBoxPlusRx.SelectedIndex + 1) Then posRx = 1000
                'devide by sensitivity factor
                posRx = posRx / CDbl(tbSensRx.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertRx.Checked Then
                    posRx = posRx + VScrollBarMixRx.Maximum - VScrollBarMixRx.Value
                Else
                    posRx = posRx + VScrollBarMixRx.Value
                End If
            Case 4 'nonlin
                Dim sign As Integer = 1
                Dim x0 As Integer = CInt(tbMiddleRx.Text)
                If posRx - x0 < 0 Then sign = -1
                posRx = CInt(sign * x0 * ((posRx - x0) / x0) ^ 2 + x0)
        End Select
        posRx = Math.Max(Math.Min(posRx, VScrollBarMixRx.Maximum), VScrollBarMixRx.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeRx.SelectedIndex = 4 Then
            If CheckBoxInvertRx.Checked Then posRx = VScrollBarMixRx.Maximum - posRx
            VScrollBarMixRx.Value = posRx
        End If
        '
        '   Joystick Ry
        '
        'mix ry
        Dim posRy As Integer = MainForm.VScrollBarJoyRy.Value
        ' Same item mapping and steps as the X channel, on the Ry controls.
        Select Case ComboBoxTypeRy.SelectedIndex - 1
            Case 0 'joystick
                'reload again, maybe it has changed
                posRy = MainForm.VScrollBarJoyRy.Value
                'subtract middle
                posRy = posRy - CDbl(tbMiddleRy.Text)
                'devide by sensitivity factor
                posRy = posRy / CDbl(tbSensRy.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertRy.Checked Then
                    posRy = posRy + VScrollBarMixRy.Maximum - VScrollBarMixRy.Value
                Else
                    posRy = posRy + VScrollBarMixRy.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetRy.SelectedIndex + 1) Then
                    posRy = CInt(tbResetPosRy.Text)
                End If
            Case 1 'fixed
                'calc fixed value
                posRy = CDbl(tbDestPosRy.Text) * VScrollBarMixRy.Maximum / 1000
            Case 2 'triggered
                'reset value
                posRy = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusRy.SelectedIndex + 1) Then posRy = -1000
                If buttonArray(ComboBoxPlusRy.SelectedIndex + 1) Then posRy = 1000
                'devide by sensitivity factor
                posRy = posRy / CDbl(tbSensRy.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertRy.Checked Then
                    posRy = posRy + VScrollBarMixRy.Maximum - VScrollBarMixRy.Value
                Else
                    posRy = posRy + VScrollBarMixRy.Value
                End If
            Case 4 'nonlin
                Dim sign As Integer = 1
                Dim x0 As Integer = CInt(tbMiddleRy.Text)
                If posRy - x0 < 0 Then sign = -1
                posRy = CInt(sign * x0 * ((posRy - x0) / x0) ^ 2 + x0)
        End Select
        posRy = Math.Max(Math.Min(posRy, VScrollBarMixRy.Maximum), VScrollBarMixRy.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeRy.SelectedIndex = 4 Then
            If CheckBoxInvertRy.Checked Then posRy = VScrollBarMixRy.Maximum - posRy
            VScrollBarMixRy.Value = posRy
        End If
        '
        '   Joystick Rz
        '
        'mix rz
        Dim posRz As Integer = MainForm.VScrollBarJoyRz.Value
        ' Same item mapping and steps as the X channel, on the Rz controls.
        Select Case ComboBoxTypeRz.SelectedIndex - 1
            Case 0 'joystick
                'reload again, maybe it has changed
                posRz = MainForm.VScrollBarJoyRz.Value
                'subtract middle
                posRz = posRz - CDbl(tbMiddleRz.Text)
                'devide by sensitivity factor
                posRz = posRz / CDbl(tbSensRz.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertRz.Checked Then
                    posRz = posRz + VScrollBarMixRz.Maximum - VScrollBarMixRz.Value
                Else
                    posRz = posRz + VScrollBarMixRz.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetRz.SelectedIndex + 1) Then
                    posRz = CInt(tbResetPosRz.Text)
                End If
            Case 1 'fixed
                'calc fixed value
                posRz = CDbl(tbDestPosRz.Text) * VScrollBarMixRz.Maximum / 1000
            Case 2 'triggered
                'reset value
                posRz = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusRz.SelectedIndex + 1) Then posRz = -1000
                If buttonArray(ComboBoxPlusRz.SelectedIndex + 1) Then posRz = 1000
                'devide by sensitivity factor
                posRz = posRz / CDbl(tbSensRz.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertRz.Checked Then
                    posRz = posRz + VScrollBarMixRz.Maximum - VScrollBarMixRz.Value
                Else
                    posRz = posRz + VScrollBarMixRz.Value
                End If
            Case 4 'nonlin
                Dim sign As Integer = 1
                Dim x0 As Integer = CInt(tbMiddleRz.Text)
                If posRz - x0 < 0 Then sign = -1
                posRz = CInt(sign * x0 * ((posRz - x0) / x0) ^ 2 + x0)
        End Select
        posRz = Math.Max(Math.Min(posRz, VScrollBarMixRz.Maximum), VScrollBarMixRz.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeRz.SelectedIndex = 4 Then
            If CheckBoxInvertRz.Checked Then posRz = VScrollBarMixRz.Maximum - posRz
            VScrollBarMixRz.Value = posRz
        End If
        '
        '   Joystick E1
        '
        'mix e1
        Dim posE1 As Integer = MainForm.VScrollBarJoyEx1.Value
        ' Same item mapping and steps as the X channel, on the E1 controls, whose bars are the Ex1
        ' ones.
        Select Case ComboBoxTypeE1.SelectedIndex - 1
            Case 0 'joystick
                'reload again, maybe it has changed
                posE1 = MainForm.VScrollBarJoyEx1.Value
                'subtract middle
                posE1 = posE1 - CDbl(tbMiddleE1.Text)
                'devide by sensitivity factor
                posE1 = posE1 / CDbl(tbSensE1.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertE1.Checked Then
                    posE1 = posE1 + VScrollBarMixEx1.Maximum - VScrollBarMixEx1.Value
                Else
                    posE1 = posE1 + VScrollBarMixEx1.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetE1.SelectedIndex + 1) Then
                    posE1 = CInt(tbResetPosE1.Text)
                End If
            Case 1 'fixed
                'calc fixed value
                posE1 = CDbl(tbDestPosE1.Text) * VScrollBarMixEx1.Maximum / 1000
            Case 2 'triggered
                'reset value
                posE1 = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusE1.SelectedIndex + 1) Then posE1 = -1000
                If buttonArray(ComboBoxPlusE1.SelectedIndex + 1) Then posE1 = 1000
                'devide by sensitivity factor
                posE1 = posE1 / CDbl(tbSensE1.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertE1.Checked Then
                    posE1 = posE1 + VScrollBarMixEx1.Maximum - VScrollBarMixEx1.Value
                Else
                    posE1 = posE1 + VScrollBarMixEx1.Value
                End If
            Case 4 'nonlin
                Dim sign As Integer = 1
                Dim x0 As Integer = CInt(tbMiddleE1.Text)
                If posE1 - x0 < 0 Then sign = -1
                posE1 = CInt(sign * x0 * ((posE1 - x0) / x0) ^ 2 + x0)
        End Select
        posE1 = Math.Max(Math.Min(posE1, VScrollBarMixEx1.Maximum), VScrollBarMixEx1.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeE1.SelectedIndex = 4 Then
            If CheckBoxInvertE1.Checked Then posE1 = VScrollBarMixEx1.Maximum - posE1
            VScrollBarMixEx1.Value = posE1
        End If
        '
        '   Joystick E2
        '
        'mix e2
        Dim posE2 As Integer = MainForm.VScrollBarJoyEx2.Value
        ' Same item mapping and steps as the X channel, on the E2 controls, whose bars are the Ex2
        ' ones.
        Select Case ComboBoxTypeE2.SelectedIndex - 1
            Case 0 'joystick
                'reload again, maybe it has changed
                posE2 = MainForm.VScrollBarJoyEx2.Value
                'subtract middle
                posE2 = posE2 - CDbl(tbMiddleE2.Text)
                'devide by sensitivity factor
                posE2 = posE2 / CDbl(tbSensE2.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertE2.Checked Then
                    posE2 = posE2 + VScrollBarMixEx2.Maximum - VScrollBarMixEx2.Value
                Else
                    posE2 = posE2 + VScrollBarMixEx2.Value
                End If
                'reset switch
                If buttonArray(ComboBoxResetE2.SelectedIndex + 1) Then
                    posE2 = CInt(tbResetPosE2.Text)
                End If
            Case 1 'fixed
                'calc fixed value
                posE2 = CDbl(tbDestPosE2.Text) * VScrollBarMixEx2.Maximum / 1000
            Case 2 'triggered
                'reset value
                posE2 = 0
                'update value with trigger +/-
                If buttonArray(ComboBoxMinusE2.SelectedIndex + 1) Then posE2 = -1000
                If buttonArray(ComboBoxPlusE2.SelectedIndex + 1) Then posE2 = 1000
                'devide by sensitivity factor
                posE2 = posE2 / CDbl(tbSensE2.Text)
                'add existing value, respecting invert option
                If CheckBoxInvertE2.Checked Then
                    posE2 = posE2 + VScrollBarMixEx2.Maximum - VScrollBarMixEx2.Value
                Else
                    posE2 = posE2 + VScrollBarMixEx2.Value
                End If
            Case 4 'nonlin
                Dim sign As Integer = 1
                Dim x0 As Integer = CInt(tbMiddleE2.Text)
                If posE2 - x0 < 0 Then sign = -1
                posE2 = CInt(sign * x0 * ((posE2 - x0) / x0) ^ 2 + x0)
        End Select
        posE2 = Math.Max(Math.Min(posE2, VScrollBarMixEx2.Maximum), VScrollBarMixEx2.Minimum)
        'write value for space stick, nonlin if always changed at app, not here
        If Not ComboBoxTypeE2.SelectedIndex = 4 Then
            If CheckBoxInvertE2.Checked Then posE2 = VScrollBarMixEx2.Maximum - posE2
            VScrollBarMixEx2.Value = posE2
        End If
    End Sub
End Class
