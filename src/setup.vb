' Declares a Windows Forms dialog whose fields hold both its designer-created controls and plain
' working values. Numeric settings are edited in NumericUpDown boxes, on/off options in check
' boxes and radio buttons, and the controls are grouped on tab pages. Many Integer and Boolean
' fields have a control of similar name (sleep with sleep_box, Add_Rain with AddRain).
' avrdude_name, avrdude_port, path and config_name are Public, so other code holding an instance
' can read or set them. Dispose releases the components container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    Private Inhalt As String 'liest den Inhalt der konfiguration in Inhalt ein
    Public avrdude_name As String 'avrdude name des mikrocontrollers, wird aus der konfigurationsdatei bezogen
    Public avrdude_port As String 'avrdude port des angeschl. usb adapters,wird aus der konfigurationsdatei bezogen oder durch usb auslesen ermittelt
    'Schnittstellenvariablen:
    Public path As String 'pfadvariable
    ''' <summary>
    ''' Public like path, so other code can set it before showing the dialog or read it afterwards.
    ''' </summary>
    Public config_name As String
    ''' <summary>
    ''' An Integer rather than a Boolean, so it can hold more than two states; it starts at 0 until
    ''' assigned.
    ''' </summary>
    Dim fileopened As Integer
    'ZendaTia Variablen:
    Dim Tachopulse As Integer
    Dim Rad As Integer
    Dim ReedDelay As Integer
    Dim OffSet As Integer
    Dim Delay_automatic As Integer
    Dim RStrecke As Integer
    Dim TStrecke As Integer
    Dim Pumpstoesse As Integer
    Dim NoSignal As Integer
    Dim NotIntervall As Integer
    Dim PumpCross As Integer
    Dim WegCross As Integer
    Dim PumpNormal As Integer
    Dim WegRegen As Integer
    Dim RegenDelay As Integer
    Dim PumpRegen As Integer
    Dim PumpTest As Integer
    Dim PumpOnTest As Integer
    Dim PumpOffTest As Integer
    Dim PumpOn As Integer
    Dim PumpOff As Integer
    Dim Intervall As Integer
    Dim sleep As Integer
    'dynamische Variablen/extra variablen:
    Dim Enable_SpeedProgression As Boolean
    Dim Force_ReedDelay_On As Boolean
    Dim Force_ReedDelay_Off As Boolean
    Dim Enable_ExtraOelen As Boolean
    Dim Add_Rain As Boolean
    Dim Cross_SofortPumpen As Boolean
    Dim Enable_Notlauf As Boolean
    Dim Enable_BlinkNotlauf As Boolean
    Dim Enable_Notlauf_Dynamisch As Boolean
    Dim Enable_LED_Test As Boolean
    Dim Enable_BlinkRain_for_Cross As Boolean
    Dim Enable_Blink2sek_CrossLED As Boolean
    Dim Enable_Blink15sek_CrossLED As Boolean
    Dim Enable_Blink2sek_extRegenLED As Boolean
    Dim Enable_Blink15sek_extRegenLED As Boolean
    ''' <summary>
    ''' filechanged and cleared begin False with every new form instance, not carried over from an
    ''' earlier one.
    ''' </summary>
    Dim filechanged As Boolean
    Dim cleared As Boolean
    Dim CrossTaster As Boolean
    ''' <summary>
    ''' Declared two-dimensional without bounds, so it is Nothing until it is given a size or an
    ''' array. Indexing it before then throws a NullReferenceException.
    ''' </summary>
    Dim speed(,) As Integer
    ''' <summary>
    ''' Starts at 0.0. Dividing by it before it is set gives Infinity or NaN rather than an
    ''' exception.
    ''' </summary>
    Dim umfang As Double
    ''' <summary>
    ''' Point is a structure, so cell starts at (0,0), and assigning it elsewhere copies the X and Y
    ''' values.
    ''' </summary>
    Dim cell As Point

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form release its handle even if disposing the
        ' components container throws.
        Try
            ' disposing is False when the call comes from finalization, and then managed
            ' components must not be touched. components is Nothing when the designer created no
            ' component that needs the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form choose between full and unmanaged-only
            ' cleanup in the same way.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach through Handles clauses. Assigning a different control
    ''' to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents PumpOff_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpOn_Test_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpOff_Test_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpNormal_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents WegRegen_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpRegen_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents WegCross_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpTest_box As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The control is named AddRain and the matching Boolean field is Add_Rain. A rename must keep
    ''' the two apart.
    ''' </summary>
    Friend WithEvents AddRain As System.Windows.Forms.CheckBox
    Friend WithEvents RegenDelay_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents ReedDelay_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents Delay_automatic_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents Pumpe_Regenmodus As System.Windows.Forms.TabPage
    Friend WithEvents LEDs As System.Windows.Forms.TabPage
    Friend WithEvents Notlaufmodus As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Geschwindigkeitsprogression As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A CheckBox, so it gives only a checked or unchecked state, with no third state unless
    ''' ThreeState is set on it.
    ''' </summary>
    Friend WithEvents show_correct_values As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Notlauf As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' When the three reed-delay radio buttons share a parent container, checking one clears the
    ''' others, so at most one mode is selected.
    ''' </summary>
    Friend WithEvents Reed_Delay_Off As System.Windows.Forms.RadioButton
    Friend WithEvents Reed_Delay_On As System.Windows.Forms.RadioButton
    Friend WithEvents Reed_Delay_automatic As System.Windows.Forms.RadioButton
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ExtraOelen As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ComboBox whose selected item may be empty, so code reading it must handle SelectedItem
    ''' being Nothing.
    ''' </summary>
    Friend WithEvents Adapterbox As System.Windows.Forms.ComboBox
    Friend WithEvents bearbeite_adapter As System.Windows.Forms.Button
    Friend WithEvents neuer_adapter As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ZendaTiaAuslesenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown returns Decimal values that stay within its Minimum and Maximum, so storing
    ''' one in the Integer sleep field needs a conversion.
    ''' </summary>
    Friend WithEvents sleep_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents label_sleep As System.Windows.Forms.Label
    Friend WithEvents label_debug As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CrossSofortPumpen As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' The CheckBox control is named checkBox_CrossTaster and the Boolean field is CrossTaster.
    ''' Only the control raises CheckedChanged; the field changes only when code assigns it.
    ''' </summary>
    Friend WithEvents checkBox_CrossTaster As System.Windows.Forms.CheckBox
End Class
