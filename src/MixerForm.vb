' Designer half of a Windows Forms window that declares the form's controls as fields: text boxes
' for the DestPos, ResetPos and Middle groups, combo boxes, invert check boxes, name text boxes
' and labels. It also declares a nine-slot Boolean array. The constructor builds the base form and
' then calls InitializeComponent. Dispose releases the designer's component container before the
' base form tears itself down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MixerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visual Basic runs field initialisers such as buttonArray right after MyBase.New, so those
    ''' values are already set when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if releasing the container throws, so the
        ' form's own handle and controls are still released.
        Try
            ' The container is released only when disposing is True, meaning a call from Dispose()
            ' rather than finalisation, and only if it was ever created; otherwise it is left
            ' alone and the base call still happens.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a different control to a
    ''' field moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents tbDestPosZ As System.Windows.Forms.TextBox
    Friend WithEvents tbDestPosRy As System.Windows.Forms.TextBox
    Friend WithEvents tbResetPosE2 As System.Windows.Forms.TextBox
    Friend WithEvents tbResetPosRx As System.Windows.Forms.TextBox
    Friend WithEvents tbResetPosRz As System.Windows.Forms.TextBox
    Friend WithEvents tbResetPosY As System.Windows.Forms.TextBox
    Friend WithEvents tbResetPosE1 As System.Windows.Forms.TextBox
    Friend WithEvents tbResetPosZ As System.Windows.Forms.TextBox
    Friend WithEvents tbResetPosRy As System.Windows.Forms.TextBox
    Friend WithEvents tbMiddleE2 As System.Windows.Forms.TextBox
    Friend WithEvents tbMiddleRx As System.Windows.Forms.TextBox
    Friend WithEvents tbMiddleRz As System.Windows.Forms.TextBox
    Friend WithEvents tbMiddleY As System.Windows.Forms.TextBox
    Friend WithEvents tbMiddleE1 As System.Windows.Forms.TextBox
    Friend WithEvents tbMiddleZ As System.Windows.Forms.TextBox
    Friend WithEvents tbMiddleRy As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTypeE2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTypeRx As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTypeRz As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTypeY As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTypeE1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTypeZ As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTypeRy As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxInvertX As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInvertE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInvertE1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInvertRz As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInvertRy As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInvertRx As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInvertZ As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInvertY As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxName8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName1 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds exactly nine flags, all False at construction; valid indexes are 0 to 8, and any other
    ''' index throws IndexOutOfRangeException.
    ''' </summary>
    Private buttonArray As Boolean() = New Boolean() {False, False, False, False, False, False, False, False, False}
End Class
