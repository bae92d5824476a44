' Keeps the mixer form alive across closes and gives its per-axis combo boxes their starting
' selections. Because a user close only hides the form, Load runs once per instance, so choices
' made later survive each following Show.
Partial Public Class MixerForm
    ''' <summary>
    ''' The user's own close request is cancelled, so this form instance lives on and keeps its
    ''' control values for the next Show. A shutdown, logoff or application exit closes it.
    ''' </summary>
    Private Sub MixerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = (e.CloseReason = System.Windows.Forms.CloseReason.UserClosing) ' forbid left without exittime;)
        ' Hide runs for every close reason; when the close is not cancelled the form still goes on
        ' to close.
        Me.Hide()
    End Sub

    Private Sub MixerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each of the eight axes follows one pattern: Type and Reset take their first item, Minus
        ' the second, Plus the third. Every combo must already hold that many items, or setting
        ' the index throws.
        ComboBoxTypeX.SelectedIndex = 0
        ComboBoxResetX.SelectedIndex = 0
        ComboBoxMinusX.SelectedIndex = 1
        ComboBoxPlusX.SelectedIndex = 2

        ComboBoxTypeY.SelectedIndex = 0
        ComboBoxResetY.SelectedIndex = 0
        ComboBoxMinusY.SelectedIndex = 1
        ComboBoxPlusY.SelectedIndex = 2

        ComboBoxTypeZ.SelectedIndex = 0
        ComboBoxResetZ.SelectedIndex = 0
        ComboBoxMinusZ.SelectedIndex = 1
        ComboBoxPlusZ.SelectedIndex = 2

        ComboBoxTypeRx.SelectedIndex = 0
        ComboBoxResetRx.SelectedIndex = 0
        ComboBoxMinusRx.SelectedIndex = 1
        ComboBoxPlusRx.SelectedIndex = 2

        ComboBoxTypeRy.SelectedIndex = 0
        ComboBoxResetRy.SelectedIndex = 0
        ComboBoxMinusRy.SelectedIndex = 1
        ComboBoxPlusRy.SelectedIndex = 2

        ComboBoxTypeRz.SelectedIndex = 0
        ComboBoxResetRz.SelectedIndex = 0
        ComboBoxMinusRz.SelectedIndex = 1
        ComboBoxPlusRz.SelectedIndex = 2

        ComboBoxTypeE1.SelectedIndex = 0
        ComboBoxResetE1.SelectedIndex = 0
        ComboBoxMinusE1.SelectedIndex = 1
        ComboBoxPlusE1.SelectedIndex = 2

        ComboBoxTypeE2.SelectedIndex = 0
        ComboBoxResetE2.SelectedIndex = 0
        ComboBoxMinusE2.SelectedIndex = 1
        ComboBoxPlusE2.SelectedIndex = 2

    End Sub


End Class
