' Keeps the per-axis input fields of the mixer form visually in step with their settings. A timer
' tick repaints the controls of each of the eight axes X, Y, Z, Rx, Ry, Rz, E1 and E2: the Middle,
' Sens, ResetPos and DestPos text boxes and the Reset, Minus and Plus combo boxes. Those that the
' axis's type selection uses are tinted light green. A single TextChanged handler shared by the 24
' Sens, ResetPos and DestPos boxes replaces any entry that is not a whole number of at least 1
' with 10 and marks the box red. That red mark only shows until the next tick repaints the box
' white or light green. Option Strict Off is what lets the handler assign the integer 10 straight
' to a Text property.
Option Strict Off
Option Explicit On

Partial Public Class MixerForm
    ''' <summary>
    ''' Every tick recomputes all colors from scratch rather than tracking changes, so the result
    ''' depends only on the current type selections.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        'X
        tbMiddleX.BackColor = Color.White
        tbSensX.BackColor = Color.White
        tbResetPosX.BackColor = Color.White
        tbDestPosX.BackColor = Color.White
        ComboBoxResetX.BackColor = Color.White
        ComboBoxMinusX.BackColor = Color.White
        ComboBoxPlusX.BackColor = Color.White
        ' Index 1 uses middle, sensitivity, reset position and reset combo; 2 only destination
        ' position; 3 sensitivity with minus and plus combos; 5 only middle. Index 4 and -1
        ' (nothing selected) match no Case, so like 0 they leave all seven white. For example,
        ' switching X from 1 to 3 turns tbMiddleX, tbResetPosX and ComboBoxResetX back to white on
        ' the next tick while tbSensX stays green.
        Select Case ComboBoxTypeX.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleX.BackColor = Color.LightGreen
                tbSensX.BackColor = Color.LightGreen
                tbResetPosX.BackColor = Color.LightGreen
                ComboBoxResetX.BackColor = Color.LightGreen
            Case 2
                tbDestPosX.BackColor = Color.LightGreen
            Case 3
                tbSensX.BackColor = Color.LightGreen
                ComboBoxMinusX.BackColor = Color.LightGreen
                ComboBoxPlusX.BackColor = Color.LightGreen
            Case 5
                tbMiddleX.BackColor = Color.LightGreen
        End Select

        'Y
        tbMiddleY.BackColor = Color.White
        tbSensY.BackColor = Color.White
        tbResetPosY.BackColor = Color.White
        tbDestPosY.BackColor = Color.White
        ComboBoxResetY.BackColor = Color.White
        ComboBoxMinusY.BackColor = Color.White
        ComboBoxPlusY.BackColor = Color.White
        ' Same index-to-field mapping as for X, applied to the Y controls; each axis is decided
        ' only by its own type combo box.
        Select Case ComboBoxTypeY.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleY.BackColor = Color.LightGreen
                tbSensY.BackColor = Color.LightGreen
                tbResetPosY.BackColor = Color.LightGreen
                ComboBoxResetY.BackColor = Color.LightGreen
            Case 2
                tbDestPosY.BackColor = Color.LightGreen
            Case 3
                tbSensY.BackColor = Color.LightGreen
                ComboBoxMinusY.BackColor = Color.LightGreen
                ComboBoxPlusY.BackColor = Color.LightGreen
            Case 5
                tbMiddleY.BackColor = Color.LightGreen
        End Select

        'Z
        tbMiddleZ.BackColor = Color.White
        tbSensZ.BackColor = Color.White
        tbResetPosZ.BackColor = Color.White
        tbDestPosZ.BackColor = Color.White
        ComboBoxResetZ.BackColor = Color.White
        ComboBoxMinusZ.BackColor = Color.White
        ComboBoxPlusZ.BackColor = Color.White
        Select Case ComboBoxTypeZ.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleZ.BackColor = Color.LightGreen
                tbSensZ.BackColor = Color.LightGreen
                tbResetPosZ.BackColor = Color.LightGreen
                ComboBoxResetZ.BackColor = Color.LightGreen
            Case 2
                tbDestPosZ.BackColor = Color.LightGreen
            Case 3
                tbSensZ.BackColor = Color.LightGreen
                ComboBoxMinusZ.BackColor = Color.LightGreen
                ComboBoxPlusZ.BackColor = Color.LightGreen
            Case 5
                tbMiddleZ.BackColor = Color.LightGreen
        End Select

        'Rx
        tbMiddleRx.BackColor = Color.White
        tbSensRx.BackColor = Color.White
        tbResetPosRx.BackColor = Color.White
        tbDestPosRx.BackColor = Color.White
        ComboBoxResetRx.BackColor = Color.White
        ComboBoxMinusRx.BackColor = Color.White
        ComboBoxPlusRx.BackColor = Color.White
        Select Case ComboBoxTypeRx.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleRx.BackColor = Color.LightGreen
                tbSensRx.BackColor = Color.LightGreen
                tbResetPosRx.BackColor = Color.LightGreen
                ComboBoxResetRx.BackColor = Color.LightGreen
            Case 2
                tbDestPosRx.BackColor = Color.LightGreen
            Case 3
                tbSensRx.BackColor = Color.LightGreen
                ComboBoxMinusRx.BackColor = Color.LightGreen
                ComboBoxPlusRx.BackColor = Color.LightGreen
            Case 5
                tbMiddleRx.BackColor = Color.LightGreen
        End Select

        'Ry
        tbMiddleRy.BackColor = Color.White
        tbSensRy.BackColor = Color.White
        tbResetPosRy.BackColor = Color.White
        tbDestPosRy.BackColor = Color.White
        ComboBoxResetRy.BackColor = Color.White
        ComboBoxMinusRy.BackColor = Color.White
        ComboBoxPlusRy.BackColor = Color.White
        Select Case ComboBoxTypeRy.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleRy.BackColor = Color.LightGreen
                tbSensRy.BackColor = Color.LightGreen
                tbResetPosRy.BackColor = Color.LightGreen
                ComboBoxResetRy.BackColor = Color.LightGreen
            Case 2
                tbDestPosRy.BackColor = Color.LightGreen
            Case 3
                tbSensRy.BackColor = Color.LightGreen
                ComboBoxMinusRy.BackColor = Color.LightGreen
                ComboBoxPlusRy.BackColor = Color.LightGreen
            Case 5
                tbMiddleRy.BackColor = Color.LightGreen
        End Select

        'Rz
        tbMiddleRz.BackColor = Color.White
        tbSensRz.BackColor = Color.White
        tbResetPosRz.BackColor = Color.White
        tbDestPosRz.BackColor = Color.White
        ComboBoxResetRz.BackColor = Color.White
        ComboBoxMinusRz.BackColor = Color.White
        ComboBoxPlusRz.BackColor = Color.White
        Select Case ComboBoxTypeRz.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleRz.BackColor = Color.LightGreen
                tbSensRz.BackColor = Color.LightGreen
                tbResetPosRz.BackColor = Color.LightGreen
                ComboBoxResetRz.BackColor = Color.LightGreen
            Case 2
                tbDestPosRz.BackColor = Color.LightGreen
            Case 3
                tbSensRz.BackColor = Color.LightGreen
                ComboBoxMinusRz.BackColor = Color.LightGreen
                ComboBoxPlusRz.BackColor = Color.LightGreen
            Case 5
                tbMiddleRz.BackColor = Color.LightGreen
        End Select

        'E1
        tbMiddleE1.BackColor = Color.White
        tbSensE1.BackColor = Color.White
        tbResetPosE1.BackColor = Color.White
        tbDestPosE1.BackColor = Color.White
        ComboBoxResetE1.BackColor = Color.White
        ComboBoxMinusE1.BackColor = Color.White
        ComboBoxPlusE1.BackColor = Color.White
        Select Case ComboBoxTypeE1.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleE1.BackColor = Color.LightGreen
                tbSensE1.BackColor = Color.LightGreen
                tbResetPosE1.BackColor = Color.LightGreen
                ComboBoxResetE1.BackColor = Color.LightGreen
            Case 2
                tbDestPosE1.BackColor = Color.LightGreen
            Case 3
                tbSensE1.BackColor = Color.LightGreen
                ComboBoxMinusE1.BackColor = Color.LightGreen
                ComboBoxPlusE1.BackColor = Color.LightGreen
            Case 5
                tbMiddleE1.BackColor = Color.LightGreen
        End Select

        'E2
        tbMiddleE2.BackColor = Color.White
        tbSensE2.BackColor = Color.White
        tbResetPosE2.BackColor = Color.White
        tbDestPosE2.BackColor = Color.White
        ComboBoxResetE2.BackColor = Color.White
        ComboBoxMinusE2.BackColor = Color.White
        ComboBoxPlusE2.BackColor = Color.White
        ' E2 follows the same pattern; together the eight blocks reset every box handled by the
        ' TextChanged handler below, which is why its red mark lasts only until the next tick.
        Select Case ComboBoxTypeE2.SelectedIndex
            Case 0
                'do nothing
            Case 1
                tbMiddleE2.BackColor = Color.LightGreen
                tbSensE2.BackColor = Color.LightGreen
                tbResetPosE2.BackColor = Color.LightGreen
                ComboBoxResetE2.BackColor = Color.LightGreen
            Case 2
                tbDestPosE2.BackColor = Color.LightGreen
            Case 3
                tbSensE2.BackColor = Color.LightGreen
                ComboBoxMinusE2.BackColor = Color.LightGreen
                ComboBoxPlusE2.BackColor = Color.LightGreen
            Case 5
                tbMiddleE2.BackColor = Color.LightGreen
        End Select

    End Sub

    ''' <summary>
    ''' One handler serves all 24 boxes, so it works only through sender and never depends on which
    ''' axis or field raised the event.
    ''' </summary>
    Private Sub tbSensResetPosDestPos_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbSensX.TextChanged, tbSensY.TextChanged, tbSensZ.TextChanged, tbSensRx.TextChanged, tbSensRy.TextChanged, tbSensRz.TextChanged, tbSensE1.TextChanged, tbSensE2.TextChanged, tbResetPosX.TextChanged, tbResetPosY.TextChanged, tbResetPosZ.TextChanged, tbResetPosRx.TextChanged, tbResetPosRy.TextChanged, tbResetPosRz.TextChanged, tbResetPosE1.TextChanged, tbResetPosE2.TextChanged, tbDestPosX.TextChanged, tbDestPosY.TextChanged, tbDestPosZ.TextChanged, tbDestPosRx.TextChanged, tbDestPosRy.TextChanged, tbDestPosRz.TextChanged, tbDestPosE1.TextChanged, tbDestPosE2.TextChanged
        Try
            ' CType on a string follows Visual Basic's numeric conversion and rounds fractions, so
            ' "2.6" becomes 3 and passes while "0.4" becomes 0; an empty box, letters or a number
            ' too large for Integer throw and go to the Catch.
            Dim value As Integer = CType(CType(sender, System.Windows.Forms.TextBox).Text, Integer)
            ' Zero and negatives such as "-5" are rejected here, since the conversion itself
            ' succeeded.
            If value < 1 Then
                ' Assigning 10 raises TextChanged again on the same box; that nested call converts
                ' "10", which is not below 1, so it changes nothing and the recursion stops after
                ' one level.
                CType(sender, System.Windows.Forms.TextBox).Text = 10
                CType(sender, System.Windows.Forms.TextBox).BackColor = Color.Red
            End If
        Catch Ex As Exception
            ' Deleting all the text in a box therefore puts 10 back immediately, so the user has
            ' to select and overwrite the value rather than clear it first.
            CType(sender, System.Windows.Forms.TextBox).Text = 10
            CType(sender, System.Windows.Forms.TextBox).BackColor = Color.Red
        End Try

    End Sub

End Class
