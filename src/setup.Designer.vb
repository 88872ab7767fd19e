Partial Class setup
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setup))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.KonfigurationLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KonfigurationSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HexDateiErstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZendaTiaAuslesenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZendaTiaProgrammierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TaldeVelBeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Radumfang_Tachoimpulse = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tacho = New System.Windows.Forms.NumericUpDown
        Me.berechne_radumfang = New System.Windows.Forms.Button
        Me.radumfang = New System.Windows.Forms.NumericUpDown
        Me.umfang_direkt = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Querschnitt = New System.Windows.Forms.NumericUpDown
        Me.Reifenbreite = New System.Windows.Forms.NumericUpDown
        Me.Felgendurchmesser = New System.Windows.Forms.NumericUpDown
        Me.reifengröße_zeichen = New System.Windows.Forms.Label
        Me.Wegstrecken = New System.Windows.Forms.TabPage
        Me.show_correct_values = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Hex_schalter = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WegRegen_Box = New System.Windows.Forms.NumericUpDown
        Me.WegCross_Box = New System.Windows.Forms.NumericUpDown
        Me.Intervall_Box = New System.Windows.Forms.NumericUpDown
        Me.Offset_box = New System.Windows.Forms.NumericUpDown
        Me.Geschwindigkeitsprogression = New System.Windows.Forms.TabPage
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ProgressionTable = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Speedprogression = New System.Windows.Forms.CheckBox
        Me.Pumpe_Regenmodus = New System.Windows.Forms.TabPage
        Me.CrossSofortPumpen = New System.Windows.Forms.CheckBox
        Me.ExtraOelen = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.pumpstoesse_box = New System.Windows.Forms.NumericUpDown
        Me.PumpCross_Box = New System.Windows.Forms.NumericUpDown
        Me.tstrecke_box = New System.Windows.Forms.NumericUpDown
        Me.PumpRegen_Box = New System.Windows.Forms.NumericUpDown
        Me.rstrecke_box = New System.Windows.Forms.NumericUpDown
        Me.PumpNormal_Box = New System.Windows.Forms.NumericUpDown
        Me.AddRain = New System.Windows.Forms.CheckBox
        Me.PumpTest_box = New System.Windows.Forms.NumericUpDown
        Me.PumpOff_Test_Box = New System.Windows.Forms.NumericUpDown
        Me.PumpOn_Box = New System.Windows.Forms.NumericUpDown
        Me.PumpOn_Test_Box = New System.Windows.Forms.NumericUpDown
        Me.PumpOff_Box = New System.Windows.Forms.NumericUpDown
        Me.LEDs = New System.Windows.Forms.TabPage
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.LED_Test = New System.Windows.Forms.CheckBox
        Me.BlinkRain_for_Cross = New System.Windows.Forms.CheckBox
        Me.Blink_2sek_Regen = New System.Windows.Forms.CheckBox
        Me.Blink_15sek_Regen = New System.Windows.Forms.CheckBox
        Me.Blink_2sek_Cross = New System.Windows.Forms.CheckBox
        Me.Blink_15sek_Cross = New System.Windows.Forms.CheckBox
        Me.Blink_NotLauf = New System.Windows.Forms.CheckBox
        Me.Notlaufmodus = New System.Windows.Forms.TabPage
        Me.Label60 = New System.Windows.Forms.Label
        Me.sleep_box = New System.Windows.Forms.NumericUpDown
        Me.label_sleep = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Reed_Delay_Off = New System.Windows.Forms.RadioButton
        Me.Reed_Delay_On = New System.Windows.Forms.RadioButton
        Me.Reed_Delay_automatic = New System.Windows.Forms.RadioButton
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Notlauf = New System.Windows.Forms.CheckBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.NoSignal_box = New System.Windows.Forms.NumericUpDown
        Me.NotIntervall_box = New System.Windows.Forms.NumericUpDown
        Me.Notlauf_Dynamisch = New System.Windows.Forms.CheckBox
        Me.Delay_automatic_box = New System.Windows.Forms.NumericUpDown
        Me.ReedDelay_box = New System.Windows.Forms.NumericUpDown
        Me.RegenDelay_box = New System.Windows.Forms.NumericUpDown
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Adapterbox = New System.Windows.Forms.ComboBox
        Me.bearbeite_adapter = New System.Windows.Forms.Button
        Me.neuer_adapter = New System.Windows.Forms.Button
        Me.Label59 = New System.Windows.Forms.Label
        Me.label_debug = New System.Windows.Forms.Label
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.checkBox_CrossTaster = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Radumfang_Tachoimpulse.SuspendLayout()
        CType(Me.tacho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radumfang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Querschnitt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reifenbreite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Felgendurchmesser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wegstrecken.SuspendLayout()
        CType(Me.Hex_schalter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WegRegen_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WegCross_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Intervall_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Offset_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Geschwindigkeitsprogression.SuspendLayout()
        CType(Me.ProgressionTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pumpe_Regenmodus.SuspendLayout()
        CType(Me.pumpstoesse_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpCross_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tstrecke_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpRegen_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rstrecke_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpNormal_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpTest_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpOff_Test_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpOn_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpOn_Test_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PumpOff_Box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LEDs.SuspendLayout()
        Me.Notlaufmodus.SuspendLayout()
        CType(Me.sleep_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoSignal_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotIntervall_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Delay_automatic_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReedDelay_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegenDelay_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KonfigurationLadenToolStripMenuItem, Me.KonfigurationSpeichernToolStripMenuItem, Me.HexDateiErstellenToolStripMenuItem, Me.ZendaTiaAuslesenToolStripMenuItem, Me.ZendaTiaProgrammierenToolStripMenuItem, Me.TaldeVelBeendenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'KonfigurationLadenToolStripMenuItem
        '
        Me.KonfigurationLadenToolStripMenuItem.Name = "KonfigurationLadenToolStripMenuItem"
        Me.KonfigurationLadenToolStripMenuItem.Size = New System.Drawing.Size(129, 20)
        Me.KonfigurationLadenToolStripMenuItem.Text = "Konfiguration laden"
        '
        'KonfigurationSpeichernToolStripMenuItem
        '
        Me.KonfigurationSpeichernToolStripMenuItem.Name = "KonfigurationSpeichernToolStripMenuItem"
        Me.KonfigurationSpeichernToolStripMenuItem.Size = New System.Drawing.Size(153, 20)
        Me.KonfigurationSpeichernToolStripMenuItem.Text = "Konfiguration speichern"
        '
        'HexDateiErstellenToolStripMenuItem
        '
        Me.HexDateiErstellenToolStripMenuItem.Name = "HexDateiErstellenToolStripMenuItem"
        Me.HexDateiErstellenToolStripMenuItem.Size = New System.Drawing.Size(131, 20)
        Me.HexDateiErstellenToolStripMenuItem.Text = ".hex-Datei erstellen"
        '
        'ZendaTiaAuslesenToolStripMenuItem
        '
        Me.ZendaTiaAuslesenToolStripMenuItem.Name = "ZendaTiaAuslesenToolStripMenuItem"
        Me.ZendaTiaAuslesenToolStripMenuItem.Size = New System.Drawing.Size(105, 20)
        Me.ZendaTiaAuslesenToolStripMenuItem.Text = "ZendaTia auslesen"
        '
        'ZendaTiaProgrammierenToolStripMenuItem
        '
        Me.ZendaTiaProgrammierenToolStripMenuItem.Name = "ZendaTiaProgrammierenToolStripMenuItem"
        Me.ZendaTiaProgrammierenToolStripMenuItem.Size = New System.Drawing.Size(144, 20)
        Me.ZendaTiaProgrammierenToolStripMenuItem.Text = "ZendaTia programmieren"
        '
        'TaldeVelBeendenToolStripMenuItem
        '
        Me.TaldeVelBeendenToolStripMenuItem.Name = "TaldeVelBeendenToolStripMenuItem"
        Me.TaldeVelBeendenToolStripMenuItem.Size = New System.Drawing.Size(131, 20)
        Me.TaldeVelBeendenToolStripMenuItem.Text = "Programm beenden"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "asm"
        Me.OpenFileDialog1.FileName = "zendatia.asm"
        Me.OpenFileDialog1.Filter = "AVRASM-Dateien (*.asm)|*.asm|alle Datein (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "asm"
        Me.SaveFileDialog1.FileName = "zendatia.asm"
        Me.SaveFileDialog1.Filter = "AVRASM-Dateien (*.asm)|*.asm"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Radumfang_Tachoimpulse)
        Me.TabControl1.Controls.Add(Me.Wegstrecken)
        Me.TabControl1.Controls.Add(Me.Geschwindigkeitsprogression)
        Me.TabControl1.Controls.Add(Me.Pumpe_Regenmodus)
        Me.TabControl1.Controls.Add(Me.LEDs)
        Me.TabControl1.Controls.Add(Me.Notlaufmodus)
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 550)
        Me.TabControl1.TabIndex = 10
        '
        'Radumfang_Tachoimpulse
        '
        Me.Radumfang_Tachoimpulse.BackColor = System.Drawing.SystemColors.Control
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.Label7)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.Label6)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.Label5)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.Label4)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.Label2)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.Label1)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.tacho)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.berechne_radumfang)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.radumfang)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.umfang_direkt)
        Me.Radumfang_Tachoimpulse.Controls.Add(Me.Panel1)
        Me.Radumfang_Tachoimpulse.Location = New System.Drawing.Point(4, 22)
        Me.Radumfang_Tachoimpulse.Name = "Radumfang_Tachoimpulse"
        Me.Radumfang_Tachoimpulse.Padding = New System.Windows.Forms.Padding(3)
        Me.Radumfang_Tachoimpulse.Size = New System.Drawing.Size(792, 524)
        Me.Radumfang_Tachoimpulse.TabIndex = 0
        Me.Radumfang_Tachoimpulse.Text = "Radumfang/Tachoimpulse"
        Me.Radumfang_Tachoimpulse.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(530, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(312, 252)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 20)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Meter"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 252)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 20)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Radumfang:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 321)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(283, 20)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Tachoimpulse pro Radumdrehung:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 20)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Reifendimensionen:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(367, 29)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Radumfang und Tachoimpulse"
        '
        'tacho
        '
        Me.tacho.Enabled = False
        Me.tacho.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tacho.Location = New System.Drawing.Point(332, 319)
        Me.tacho.Margin = New System.Windows.Forms.Padding(0)
        Me.tacho.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.tacho.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tacho.Name = "tacho"
        Me.tacho.Size = New System.Drawing.Size(59, 26)
        Me.tacho.TabIndex = 9
        Me.tacho.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tacho.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'berechne_radumfang
        '
        Me.berechne_radumfang.AutoSize = True
        Me.berechne_radumfang.Enabled = False
        Me.berechne_radumfang.Location = New System.Drawing.Point(239, 208)
        Me.berechne_radumfang.Name = "berechne_radumfang"
        Me.berechne_radumfang.Size = New System.Drawing.Size(130, 25)
        Me.berechne_radumfang.TabIndex = 6
        Me.berechne_radumfang.Text = "Radumfang berechnen"
        Me.berechne_radumfang.UseVisualStyleBackColor = True
        '
        'radumfang
        '
        Me.radumfang.DecimalPlaces = 2
        Me.radumfang.Enabled = False
        Me.radumfang.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radumfang.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.radumfang.Location = New System.Drawing.Point(250, 250)
        Me.radumfang.Margin = New System.Windows.Forms.Padding(0)
        Me.radumfang.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.radumfang.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.radumfang.Name = "radumfang"
        Me.radumfang.Size = New System.Drawing.Size(59, 26)
        Me.radumfang.TabIndex = 8
        Me.radumfang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.radumfang.Value = New Decimal(New Integer() {198, 0, 0, 131072})
        '
        'umfang_direkt
        '
        Me.umfang_direkt.AutoSize = True
        Me.umfang_direkt.Enabled = False
        Me.umfang_direkt.Location = New System.Drawing.Point(250, 279)
        Me.umfang_direkt.Name = "umfang_direkt"
        Me.umfang_direkt.Size = New System.Drawing.Size(157, 17)
        Me.umfang_direkt.TabIndex = 7
        Me.umfang_direkt.Text = "Radumfang direkt eingeben"
        Me.umfang_direkt.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Querschnitt)
        Me.Panel1.Controls.Add(Me.Reifenbreite)
        Me.Panel1.Controls.Add(Me.Felgendurchmesser)
        Me.Panel1.Controls.Add(Me.reifengröße_zeichen)
        Me.Panel1.Location = New System.Drawing.Point(239, 142)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(241, 48)
        Me.Panel1.TabIndex = 2
        '
        'Querschnitt
        '
        Me.Querschnitt.Enabled = False
        Me.Querschnitt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Querschnitt.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Querschnitt.Location = New System.Drawing.Point(90, 10)
        Me.Querschnitt.Minimum = New Decimal(New Integer() {35, 0, 0, 0})
        Me.Querschnitt.Name = "Querschnitt"
        Me.Querschnitt.Size = New System.Drawing.Size(59, 26)
        Me.Querschnitt.TabIndex = 4
        Me.Querschnitt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Querschnitt.Value = New Decimal(New Integer() {55, 0, 0, 0})
        '
        'Reifenbreite
        '
        Me.Reifenbreite.Enabled = False
        Me.Reifenbreite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reifenbreite.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Reifenbreite.Location = New System.Drawing.Point(10, 10)
        Me.Reifenbreite.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.Reifenbreite.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.Reifenbreite.Name = "Reifenbreite"
        Me.Reifenbreite.Size = New System.Drawing.Size(59, 26)
        Me.Reifenbreite.TabIndex = 3
        Me.Reifenbreite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Reifenbreite.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'Felgendurchmesser
        '
        Me.Felgendurchmesser.Enabled = False
        Me.Felgendurchmesser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Felgendurchmesser.Location = New System.Drawing.Point(170, 10)
        Me.Felgendurchmesser.Maximum = New Decimal(New Integer() {21, 0, 0, 0})
        Me.Felgendurchmesser.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.Felgendurchmesser.Name = "Felgendurchmesser"
        Me.Felgendurchmesser.Size = New System.Drawing.Size(59, 26)
        Me.Felgendurchmesser.TabIndex = 5
        Me.Felgendurchmesser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Felgendurchmesser.Value = New Decimal(New Integer() {17, 0, 0, 0})
        '
        'reifengröße_zeichen
        '
        Me.reifengröße_zeichen.AutoSize = True
        Me.reifengröße_zeichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reifengröße_zeichen.Location = New System.Drawing.Point(56, 8)
        Me.reifengröße_zeichen.Name = "reifengröße_zeichen"
        Me.reifengröße_zeichen.Size = New System.Drawing.Size(114, 29)
        Me.reifengröße_zeichen.TabIndex = 2
        Me.reifengröße_zeichen.Text = "  /          -"
        '
        'Wegstrecken
        '
        Me.Wegstrecken.BackColor = System.Drawing.SystemColors.Control
        Me.Wegstrecken.Controls.Add(Me.show_correct_values)
        Me.Wegstrecken.Controls.Add(Me.Label18)
        Me.Wegstrecken.Controls.Add(Me.Label17)
        Me.Wegstrecken.Controls.Add(Me.Label16)
        Me.Wegstrecken.Controls.Add(Me.Label15)
        Me.Wegstrecken.Controls.Add(Me.Label14)
        Me.Wegstrecken.Controls.Add(Me.Label13)
        Me.Wegstrecken.Controls.Add(Me.Label12)
        Me.Wegstrecken.Controls.Add(Me.Label11)
        Me.Wegstrecken.Controls.Add(Me.Label9)
        Me.Wegstrecken.Controls.Add(Me.Label8)
        Me.Wegstrecken.Controls.Add(Me.Hex_schalter)
        Me.Wegstrecken.Controls.Add(Me.WegRegen_Box)
        Me.Wegstrecken.Controls.Add(Me.WegCross_Box)
        Me.Wegstrecken.Controls.Add(Me.Intervall_Box)
        Me.Wegstrecken.Controls.Add(Me.Offset_box)
        Me.Wegstrecken.Location = New System.Drawing.Point(4, 22)
        Me.Wegstrecken.Name = "Wegstrecken"
        Me.Wegstrecken.Padding = New System.Windows.Forms.Padding(3)
        Me.Wegstrecken.Size = New System.Drawing.Size(792, 524)
        Me.Wegstrecken.TabIndex = 1
        Me.Wegstrecken.Text = "Wegstrecken"
        Me.Wegstrecken.UseVisualStyleBackColor = True
        '
        'show_correct_values
        '
        Me.show_correct_values.AutoSize = True
        Me.show_correct_values.Enabled = False
        Me.show_correct_values.Location = New System.Drawing.Point(521, 445)
        Me.show_correct_values.Name = "show_correct_values"
        Me.show_correct_values.Size = New System.Drawing.Size(136, 17)
        Me.show_correct_values.TabIndex = 5
        Me.show_correct_values.Text = "exakte Werte anzeigen"
        Me.show_correct_values.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(30, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(165, 29)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Wegstrecken"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(42, 275)
        Me.Label17.MaximumSize = New System.Drawing.Size(420, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 15)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Label"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(302, 132)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 20)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Meter"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(302, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 20)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "Kilometer"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(518, 474)
        Me.Label14.MaximumSize = New System.Drawing.Size(250, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(244, 26)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "mit den gewählten Wegstrecken ergeben sich die oben angegebenen Entfernungen"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(41, 214)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 20)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "%Weg Crossmode:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(41, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 20)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "%Weg Regenmode:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(543, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(162, 20)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Entfernungstabelle"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(41, 132)
        Me.Label9.MaximumSize = New System.Drawing.Size(200, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(193, 20)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Intervall HEX-Schalter:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(41, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 20)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Wegstrecke Hex1:"
        '
        'Hex_schalter
        '
        Me.Hex_schalter.AllowUserToDeleteRows = False
        Me.Hex_schalter.AllowUserToResizeColumns = False
        Me.Hex_schalter.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.Format = "N0"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Hex_schalter.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Hex_schalter.BackgroundColor = System.Drawing.SystemColors.Control
        Me.Hex_schalter.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Hex_schalter.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.Hex_schalter.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Hex_schalter.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Hex_schalter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Hex_schalter.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Hex_schalter.DefaultCellStyle = DataGridViewCellStyle5
        Me.Hex_schalter.Enabled = False
        Me.Hex_schalter.GridColor = System.Drawing.SystemColors.WindowFrame
        Me.Hex_schalter.Location = New System.Drawing.Point(521, 62)
        Me.Hex_schalter.Name = "Hex_schalter"
        Me.Hex_schalter.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Hex_schalter.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Hex_schalter.RowHeadersVisible = False
        Me.Hex_schalter.RowHeadersWidth = 25
        Me.Hex_schalter.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Hex_schalter.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Hex_schalter.ShowCellErrors = False
        Me.Hex_schalter.ShowCellToolTips = False
        Me.Hex_schalter.ShowEditingIcon = False
        Me.Hex_schalter.Size = New System.Drawing.Size(204, 377)
        Me.Hex_schalter.TabIndex = 10
        Me.Hex_schalter.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "   HEX"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 3
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "   Weg"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 101
        '
        'WegRegen_Box
        '
        Me.WegRegen_Box.Enabled = False
        Me.WegRegen_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WegRegen_Box.Location = New System.Drawing.Point(237, 180)
        Me.WegRegen_Box.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.WegRegen_Box.Name = "WegRegen_Box"
        Me.WegRegen_Box.Size = New System.Drawing.Size(59, 26)
        Me.WegRegen_Box.TabIndex = 3
        Me.WegRegen_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WegRegen_Box.Value = New Decimal(New Integer() {66, 0, 0, 0})
        '
        'WegCross_Box
        '
        Me.WegCross_Box.Enabled = False
        Me.WegCross_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WegCross_Box.Location = New System.Drawing.Point(237, 212)
        Me.WegCross_Box.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.WegCross_Box.Name = "WegCross_Box"
        Me.WegCross_Box.Size = New System.Drawing.Size(59, 26)
        Me.WegCross_Box.TabIndex = 4
        Me.WegCross_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WegCross_Box.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Intervall_Box
        '
        Me.Intervall_Box.Enabled = False
        Me.Intervall_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Intervall_Box.Location = New System.Drawing.Point(237, 130)
        Me.Intervall_Box.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.Intervall_Box.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Intervall_Box.Name = "Intervall_Box"
        Me.Intervall_Box.Size = New System.Drawing.Size(59, 26)
        Me.Intervall_Box.TabIndex = 2
        Me.Intervall_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Intervall_Box.Value = New Decimal(New Integer() {333, 0, 0, 0})
        '
        'Offset_box
        '
        Me.Offset_box.DecimalPlaces = 1
        Me.Offset_box.Enabled = False
        Me.Offset_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_box.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Offset_box.Location = New System.Drawing.Point(237, 98)
        Me.Offset_box.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Offset_box.Name = "Offset_box"
        Me.Offset_box.Size = New System.Drawing.Size(59, 26)
        Me.Offset_box.TabIndex = 1
        Me.Offset_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Offset_box.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Geschwindigkeitsprogression
        '
        Me.Geschwindigkeitsprogression.BackColor = System.Drawing.SystemColors.Control
        Me.Geschwindigkeitsprogression.Controls.Add(Me.Button2)
        Me.Geschwindigkeitsprogression.Controls.Add(Me.Label19)
        Me.Geschwindigkeitsprogression.Controls.Add(Me.Label10)
        Me.Geschwindigkeitsprogression.Controls.Add(Me.ProgressionTable)
        Me.Geschwindigkeitsprogression.Controls.Add(Me.Speedprogression)
        Me.Geschwindigkeitsprogression.Location = New System.Drawing.Point(4, 22)
        Me.Geschwindigkeitsprogression.Name = "Geschwindigkeitsprogression"
        Me.Geschwindigkeitsprogression.Padding = New System.Windows.Forms.Padding(3)
        Me.Geschwindigkeitsprogression.Size = New System.Drawing.Size(792, 524)
        Me.Geschwindigkeitsprogression.TabIndex = 6
        Me.Geschwindigkeitsprogression.Text = "Geschwindigkeitsprogression"
        Me.Geschwindigkeitsprogression.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(145, 417)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 25)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Tabelle sortieren"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(327, 129)
        Me.Label19.MaximumSize = New System.Drawing.Size(420, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 15)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Label"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(30, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(359, 29)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Geschwindigkeitsprogression"
        '
        'ProgressionTable
        '
        Me.ProgressionTable.AllowUserToResizeColumns = False
        Me.ProgressionTable.AllowUserToResizeRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.ProgressionTable.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.ProgressionTable.BackgroundColor = System.Drawing.SystemColors.Control
        Me.ProgressionTable.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProgressionTable.CausesValidation = False
        Me.ProgressionTable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.ProgressionTable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProgressionTable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.ProgressionTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ProgressionTable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = Nothing
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProgressionTable.DefaultCellStyle = DataGridViewCellStyle11
        Me.ProgressionTable.Enabled = False
        Me.ProgressionTable.GridColor = System.Drawing.SystemColors.WindowFrame
        Me.ProgressionTable.Location = New System.Drawing.Point(48, 103)
        Me.ProgressionTable.MultiSelect = False
        Me.ProgressionTable.Name = "ProgressionTable"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProgressionTable.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.ProgressionTable.RowHeadersWidth = 25
        Me.ProgressionTable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ProgressionTable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ProgressionTable.ShowCellErrors = False
        Me.ProgressionTable.ShowCellToolTips = False
        Me.ProgressionTable.ShowEditingIcon = False
        Me.ProgressionTable.Size = New System.Drawing.Size(245, 284)
        Me.ProgressionTable.TabIndex = 2
        '
        'Column1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1.HeaderText = "   km/h"
        Me.Column1.MaxInputLength = 3
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column2
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column2.HeaderText = "  % Weg"
        Me.Column2.MaxInputLength = 3
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column2.Width = 101
        '
        'Speedprogression
        '
        Me.Speedprogression.AutoSize = True
        Me.Speedprogression.Enabled = False
        Me.Speedprogression.Location = New System.Drawing.Point(48, 80)
        Me.Speedprogression.Name = "Speedprogression"
        Me.Speedprogression.Size = New System.Drawing.Size(212, 17)
        Me.Speedprogression.TabIndex = 1
        Me.Speedprogression.Text = "Geschwindigkeitsprogression aktivieren"
        Me.Speedprogression.UseVisualStyleBackColor = True
        '
        'Pumpe_Regenmodus
        '
        Me.Pumpe_Regenmodus.BackColor = System.Drawing.SystemColors.Control
        Me.Pumpe_Regenmodus.Controls.Add(Me.CrossSofortPumpen)
        Me.Pumpe_Regenmodus.Controls.Add(Me.ExtraOelen)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label41)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label40)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label39)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label38)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label37)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label36)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label35)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label34)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label33)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label32)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label31)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label30)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label29)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label28)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label27)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label26)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label25)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label24)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label23)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label22)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label21)
        Me.Pumpe_Regenmodus.Controls.Add(Me.Label20)
        Me.Pumpe_Regenmodus.Controls.Add(Me.pumpstoesse_box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpCross_Box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.tstrecke_box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpRegen_Box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.rstrecke_box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpNormal_Box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.AddRain)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpTest_box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpOff_Test_Box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpOn_Box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpOn_Test_Box)
        Me.Pumpe_Regenmodus.Controls.Add(Me.PumpOff_Box)
        Me.Pumpe_Regenmodus.Location = New System.Drawing.Point(4, 22)
        Me.Pumpe_Regenmodus.Name = "Pumpe_Regenmodus"
        Me.Pumpe_Regenmodus.Padding = New System.Windows.Forms.Padding(3)
        Me.Pumpe_Regenmodus.Size = New System.Drawing.Size(792, 524)
        Me.Pumpe_Regenmodus.TabIndex = 2
        Me.Pumpe_Regenmodus.Text = "Pumpe/Regenmodus"
        Me.Pumpe_Regenmodus.UseVisualStyleBackColor = True
        '
        'CrossSofortPumpen
        '
        Me.CrossSofortPumpen.AutoSize = True
        Me.CrossSofortPumpen.Enabled = False
        Me.CrossSofortPumpen.Location = New System.Drawing.Point(314, 263)
        Me.CrossSofortPumpen.Name = "CrossSofortPumpen"
        Me.CrossSofortPumpen.Size = New System.Drawing.Size(262, 17)
        Me.CrossSofortPumpen.TabIndex = 64
        Me.CrossSofortPumpen.Text = "bei Aktivierung CrossMode sofort Pumpe auslösen"
        Me.CrossSofortPumpen.UseVisualStyleBackColor = True
        '
        'ExtraOelen
        '
        Me.ExtraOelen.AutoSize = True
        Me.ExtraOelen.Enabled = False
        Me.ExtraOelen.Location = New System.Drawing.Point(39, 362)
        Me.ExtraOelen.Name = "ExtraOelen"
        Me.ExtraOelen.Size = New System.Drawing.Size(121, 17)
        Me.ExtraOelen.TabIndex = 6
        Me.ExtraOelen.Text = "Nachölen aktivieren"
        Me.ExtraOelen.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(310, 120)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(278, 20)
        Me.Label41.TabIndex = 63
        Me.Label41.Text = "Ausschaltzeit Pumpe (Testmode):"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(310, 184)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(311, 20)
        Me.Label40.TabIndex = 62
        Me.Label40.Text = "Ausschaltzeit Pumpe (Normalbetrieb):"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(310, 152)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(306, 20)
        Me.Label39.TabIndex = 61
        Me.Label39.Text = "Einschaltzeit Pumpe (Normalbetrieb):"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(310, 92)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(273, 20)
        Me.Label38.TabIndex = 60
        Me.Label38.Text = "Einschaltzeit Pumpe (Testmode):"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(692, 120)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 20)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "ms"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(692, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 20)
        Me.Label36.TabIndex = 58
        Me.Label36.Text = "ms"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(692, 184)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 20)
        Me.Label35.TabIndex = 57
        Me.Label35.Text = "ms"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(692, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 20)
        Me.Label34.TabIndex = 56
        Me.Label34.Text = "ms"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(35, 259)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(122, 20)
        Me.Label33.TabIndex = 55
        Me.Label33.Text = "im Crossmode"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(35, 227)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 20)
        Me.Label32.TabIndex = 54
        Me.Label32.Text = "bei Regen:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(35, 152)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(137, 20)
        Me.Label31.TabIndex = 53
        Me.Label31.Text = "bei Trockenheit:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(35, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(116, 20)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "im Testmode:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(280, 418)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 20)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "km"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(280, 386)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 20)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "km"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(324, 453)
        Me.Label27.MaximumSize = New System.Drawing.Size(435, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(435, 45)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "wenn ""Wegstrecke naß"" und danach ""Wegstrecke trocken"" zurückgelegt wurde, wird im " & _
            "Anschluß daran alle 333 Meter jeweils ein Pumpimpuls abgegeben, bis die eingeste" & _
            "llte Anzahl erreicht ist"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(324, 421)
        Me.Label26.MaximumSize = New System.Drawing.Size(420, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(314, 15)
        Me.Label26.TabIndex = 48
        Me.Label26.Text = "so lange muß es dann nach dem Regen trocken bleiben"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(324, 389)
        Me.Label25.MaximumSize = New System.Drawing.Size(420, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(397, 15)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = "so weit muß bei Regen gefahren werden, bevor das Nachölen aktiv wird"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(35, 450)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 20)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "Pumpimpulse:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(35, 418)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(174, 20)
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "Wegstrecke trocken:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(35, 386)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 20)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "Wegstrecke naß:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(30, 320)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(270, 29)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "Nachölen nach Regen"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(30, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(256, 29)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Anzahl Pumpimpulse"
        '
        'pumpstoesse_box
        '
        Me.pumpstoesse_box.Enabled = False
        Me.pumpstoesse_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pumpstoesse_box.Location = New System.Drawing.Point(215, 448)
        Me.pumpstoesse_box.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.pumpstoesse_box.Name = "pumpstoesse_box"
        Me.pumpstoesse_box.Size = New System.Drawing.Size(59, 26)
        Me.pumpstoesse_box.TabIndex = 9
        Me.pumpstoesse_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.pumpstoesse_box.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'PumpCross_Box
        '
        Me.PumpCross_Box.Enabled = False
        Me.PumpCross_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpCross_Box.Location = New System.Drawing.Point(215, 257)
        Me.PumpCross_Box.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.PumpCross_Box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpCross_Box.Name = "PumpCross_Box"
        Me.PumpCross_Box.Size = New System.Drawing.Size(59, 26)
        Me.PumpCross_Box.TabIndex = 5
        Me.PumpCross_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpCross_Box.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'tstrecke_box
        '
        Me.tstrecke_box.Enabled = False
        Me.tstrecke_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tstrecke_box.Location = New System.Drawing.Point(215, 416)
        Me.tstrecke_box.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.tstrecke_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tstrecke_box.Name = "tstrecke_box"
        Me.tstrecke_box.Size = New System.Drawing.Size(59, 26)
        Me.tstrecke_box.TabIndex = 8
        Me.tstrecke_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tstrecke_box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PumpRegen_Box
        '
        Me.PumpRegen_Box.Enabled = False
        Me.PumpRegen_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpRegen_Box.Location = New System.Drawing.Point(215, 225)
        Me.PumpRegen_Box.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.PumpRegen_Box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpRegen_Box.Name = "PumpRegen_Box"
        Me.PumpRegen_Box.Size = New System.Drawing.Size(59, 26)
        Me.PumpRegen_Box.TabIndex = 3
        Me.PumpRegen_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpRegen_Box.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'rstrecke_box
        '
        Me.rstrecke_box.Enabled = False
        Me.rstrecke_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rstrecke_box.Location = New System.Drawing.Point(215, 384)
        Me.rstrecke_box.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.rstrecke_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.rstrecke_box.Name = "rstrecke_box"
        Me.rstrecke_box.Size = New System.Drawing.Size(59, 26)
        Me.rstrecke_box.TabIndex = 7
        Me.rstrecke_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.rstrecke_box.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'PumpNormal_Box
        '
        Me.PumpNormal_Box.Enabled = False
        Me.PumpNormal_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpNormal_Box.Location = New System.Drawing.Point(215, 150)
        Me.PumpNormal_Box.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.PumpNormal_Box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpNormal_Box.Name = "PumpNormal_Box"
        Me.PumpNormal_Box.Size = New System.Drawing.Size(59, 26)
        Me.PumpNormal_Box.TabIndex = 2
        Me.PumpNormal_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpNormal_Box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'AddRain
        '
        Me.AddRain.AutoSize = True
        Me.AddRain.Enabled = False
        Me.AddRain.Location = New System.Drawing.Point(314, 231)
        Me.AddRain.Name = "AddRain"
        Me.AddRain.Size = New System.Drawing.Size(395, 17)
        Me.AddRain.TabIndex = 4
        Me.AddRain.Text = "bei Regen Pumpimpulse ""Regen + Trocken"" bzw. ""Regen + Cross"" ausführen"
        Me.AddRain.UseVisualStyleBackColor = True
        '
        'PumpTest_box
        '
        Me.PumpTest_box.Enabled = False
        Me.PumpTest_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpTest_box.Location = New System.Drawing.Point(215, 86)
        Me.PumpTest_box.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.PumpTest_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpTest_box.Name = "PumpTest_box"
        Me.PumpTest_box.Size = New System.Drawing.Size(59, 26)
        Me.PumpTest_box.TabIndex = 1
        Me.PumpTest_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpTest_box.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PumpOff_Test_Box
        '
        Me.PumpOff_Test_Box.Enabled = False
        Me.PumpOff_Test_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpOff_Test_Box.Location = New System.Drawing.Point(627, 118)
        Me.PumpOff_Test_Box.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.PumpOff_Test_Box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpOff_Test_Box.Name = "PumpOff_Test_Box"
        Me.PumpOff_Test_Box.Size = New System.Drawing.Size(59, 26)
        Me.PumpOff_Test_Box.TabIndex = 12
        Me.PumpOff_Test_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpOff_Test_Box.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PumpOn_Box
        '
        Me.PumpOn_Box.Enabled = False
        Me.PumpOn_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpOn_Box.Location = New System.Drawing.Point(627, 150)
        Me.PumpOn_Box.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.PumpOn_Box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpOn_Box.Name = "PumpOn_Box"
        Me.PumpOn_Box.Size = New System.Drawing.Size(59, 26)
        Me.PumpOn_Box.TabIndex = 13
        Me.PumpOn_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpOn_Box.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'PumpOn_Test_Box
        '
        Me.PumpOn_Test_Box.Enabled = False
        Me.PumpOn_Test_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpOn_Test_Box.Location = New System.Drawing.Point(627, 86)
        Me.PumpOn_Test_Box.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.PumpOn_Test_Box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpOn_Test_Box.Name = "PumpOn_Test_Box"
        Me.PumpOn_Test_Box.Size = New System.Drawing.Size(59, 26)
        Me.PumpOn_Test_Box.TabIndex = 11
        Me.PumpOn_Test_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpOn_Test_Box.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PumpOff_Box
        '
        Me.PumpOff_Box.Enabled = False
        Me.PumpOff_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PumpOff_Box.Location = New System.Drawing.Point(627, 182)
        Me.PumpOff_Box.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.PumpOff_Box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PumpOff_Box.Name = "PumpOff_Box"
        Me.PumpOff_Box.Size = New System.Drawing.Size(59, 26)
        Me.PumpOff_Box.TabIndex = 14
        Me.PumpOff_Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PumpOff_Box.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'LEDs
        '
        Me.LEDs.BackColor = System.Drawing.SystemColors.Control
        Me.LEDs.Controls.Add(Me.Label65)
        Me.LEDs.Controls.Add(Me.checkBox_CrossTaster)
        Me.LEDs.Controls.Add(Me.Label46)
        Me.LEDs.Controls.Add(Me.Label45)
        Me.LEDs.Controls.Add(Me.Label44)
        Me.LEDs.Controls.Add(Me.Label43)
        Me.LEDs.Controls.Add(Me.Label42)
        Me.LEDs.Controls.Add(Me.LED_Test)
        Me.LEDs.Controls.Add(Me.BlinkRain_for_Cross)
        Me.LEDs.Controls.Add(Me.Blink_2sek_Regen)
        Me.LEDs.Controls.Add(Me.Blink_15sek_Regen)
        Me.LEDs.Controls.Add(Me.Blink_2sek_Cross)
        Me.LEDs.Controls.Add(Me.Blink_15sek_Cross)
        Me.LEDs.Controls.Add(Me.Blink_NotLauf)
        Me.LEDs.Location = New System.Drawing.Point(4, 22)
        Me.LEDs.Name = "LEDs"
        Me.LEDs.Padding = New System.Windows.Forms.Padding(3)
        Me.LEDs.Size = New System.Drawing.Size(792, 524)
        Me.LEDs.TabIndex = 3
        Me.LEDs.Text = "LEDs"
        Me.LEDs.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(400, 305)
        Me.Label46.MaximumSize = New System.Drawing.Size(320, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(315, 45)
        Me.Label46.TabIndex = 51
        Me.Label46.Text = "Solange der ZendaTia nicht im Sleepmode ist, die Regen- bzw. CrossLED im angegebenen " & _
            "Intervall für 10 ms kurz aufblitzen lassen."
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(400, 219)
        Me.Label45.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(326, 15)
        Me.Label45.TabIndex = 50
        Me.Label45.Text = "RegenLED blinkt alle 15 Sekunden für jeweils 4 Sekunden"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(400, 151)
        Me.Label44.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(338, 30)
        Me.Label44.TabIndex = 49
        Me.Label44.Text = "Blinkrhythmus: 500 ms an, 500 ms aus bei Trocken+Cross                                  500 ms an, 100 ms aus bei Regen+Cross"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(400, 79)
        Me.Label43.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(298, 30)
        Me.Label43.TabIndex = 48
        Me.Label43.Text = "Regen-/CrossLED blinken 5mal, KontrollLED leuchtet bei jedem Reset/Auswachen aus " & _
            "Sleepmode"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(30, 30)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 29)
        Me.Label42.TabIndex = 43
        Me.Label42.Text = "LEDs"
        '
        'LED_Test
        '
        Me.LED_Test.AutoSize = True
        Me.LED_Test.Enabled = False
        Me.LED_Test.Location = New System.Drawing.Point(48, 80)
        Me.LED_Test.MaximumSize = New System.Drawing.Size(600, 0)
        Me.LED_Test.Name = "LED_Test"
        Me.LED_Test.Size = New System.Drawing.Size(131, 17)
        Me.LED_Test.TabIndex = 7
        Me.LED_Test.Text = "LED-Test durchführen"
        Me.LED_Test.UseVisualStyleBackColor = True
        '
        'BlinkRain_for_Cross
        '
        Me.BlinkRain_for_Cross.AutoSize = True
        Me.BlinkRain_for_Cross.Enabled = False
        Me.BlinkRain_for_Cross.Location = New System.Drawing.Point(48, 152)
        Me.BlinkRain_for_Cross.Name = "BlinkRain_for_Cross"
        Me.BlinkRain_for_Cross.Size = New System.Drawing.Size(255, 17)
        Me.BlinkRain_for_Cross.TabIndex = 8
        Me.BlinkRain_for_Cross.Text = "Anzeige CrossMode durch blinkende RegenLED"
        Me.BlinkRain_for_Cross.UseVisualStyleBackColor = True
        '
        'Blink_2sek_Regen
        '
        Me.Blink_2sek_Regen.AutoSize = True
        Me.Blink_2sek_Regen.Enabled = False
        Me.Blink_2sek_Regen.Location = New System.Drawing.Point(48, 280)
        Me.Blink_2sek_Regen.Name = "Blink_2sek_Regen"
        Me.Blink_2sek_Regen.Size = New System.Drawing.Size(331, 17)
        Me.Blink_2sek_Regen.TabIndex = 10
        Me.Blink_2sek_Regen.Text = "Anzeige ""Betriebsbereit"" durch RegenLED, Intervall 2 Sekunden"
        Me.Blink_2sek_Regen.UseVisualStyleBackColor = True
        '
        'Blink_15sek_Regen
        '
        Me.Blink_15sek_Regen.AutoSize = True
        Me.Blink_15sek_Regen.Enabled = False
        Me.Blink_15sek_Regen.Location = New System.Drawing.Point(48, 303)
        Me.Blink_15sek_Regen.Name = "Blink_15sek_Regen"
        Me.Blink_15sek_Regen.Size = New System.Drawing.Size(337, 17)
        Me.Blink_15sek_Regen.TabIndex = 11
        Me.Blink_15sek_Regen.Text = "Anzeige ""Betriebsbereit"" durch RegenLED, Intervall 15 Sekunden"
        Me.Blink_15sek_Regen.UseVisualStyleBackColor = True
        '
        'Blink_2sek_Cross
        '
        Me.Blink_2sek_Cross.AutoSize = True
        Me.Blink_2sek_Cross.Enabled = False
        Me.Blink_2sek_Cross.Location = New System.Drawing.Point(48, 340)
        Me.Blink_2sek_Cross.Name = "Blink_2sek_Cross"
        Me.Blink_2sek_Cross.Size = New System.Drawing.Size(325, 17)
        Me.Blink_2sek_Cross.TabIndex = 12
        Me.Blink_2sek_Cross.Text = "Anzeige ""Betriebsbereit"" durch CrossLED, Intervall 2 Sekunden"
        Me.Blink_2sek_Cross.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Blink_2sek_Cross.UseVisualStyleBackColor = True
        '
        'Blink_15sek_Cross
        '
        Me.Blink_15sek_Cross.AutoSize = True
        Me.Blink_15sek_Cross.Enabled = False
        Me.Blink_15sek_Cross.Location = New System.Drawing.Point(48, 363)
        Me.Blink_15sek_Cross.Name = "Blink_15sek_Cross"
        Me.Blink_15sek_Cross.Size = New System.Drawing.Size(331, 17)
        Me.Blink_15sek_Cross.TabIndex = 13
        Me.Blink_15sek_Cross.Text = "Anzeige ""Betriebsbereit"" durch CrossLED, Intervall 15 Sekunden"
        Me.Blink_15sek_Cross.UseVisualStyleBackColor = True
        '
        'Blink_NotLauf
        '
        Me.Blink_NotLauf.AutoSize = True
        Me.Blink_NotLauf.Enabled = False
        Me.Blink_NotLauf.Location = New System.Drawing.Point(48, 220)
        Me.Blink_NotLauf.Name = "Blink_NotLauf"
        Me.Blink_NotLauf.Size = New System.Drawing.Size(271, 17)
        Me.Blink_NotLauf.TabIndex = 9
        Me.Blink_NotLauf.Text = "Anzeige Notlauf-Modus durch blinkende RegenLED"
        Me.Blink_NotLauf.UseVisualStyleBackColor = True
        '
        'Notlaufmodus
        '
        Me.Notlaufmodus.BackColor = System.Drawing.SystemColors.Control
        Me.Notlaufmodus.Controls.Add(Me.Label60)
        Me.Notlaufmodus.Controls.Add(Me.sleep_box)
        Me.Notlaufmodus.Controls.Add(Me.label_sleep)
        Me.Notlaufmodus.Controls.Add(Me.Label58)
        Me.Notlaufmodus.Controls.Add(Me.Label57)
        Me.Notlaufmodus.Controls.Add(Me.Label56)
        Me.Notlaufmodus.Controls.Add(Me.Label55)
        Me.Notlaufmodus.Controls.Add(Me.Label54)
        Me.Notlaufmodus.Controls.Add(Me.Reed_Delay_Off)
        Me.Notlaufmodus.Controls.Add(Me.Reed_Delay_On)
        Me.Notlaufmodus.Controls.Add(Me.Reed_Delay_automatic)
        Me.Notlaufmodus.Controls.Add(Me.Label53)
        Me.Notlaufmodus.Controls.Add(Me.Label52)
        Me.Notlaufmodus.Controls.Add(Me.Notlauf)
        Me.Notlaufmodus.Controls.Add(Me.Label51)
        Me.Notlaufmodus.Controls.Add(Me.Label50)
        Me.Notlaufmodus.Controls.Add(Me.Label49)
        Me.Notlaufmodus.Controls.Add(Me.Label48)
        Me.Notlaufmodus.Controls.Add(Me.Label47)
        Me.Notlaufmodus.Controls.Add(Me.NoSignal_box)
        Me.Notlaufmodus.Controls.Add(Me.NotIntervall_box)
        Me.Notlaufmodus.Controls.Add(Me.Notlauf_Dynamisch)
        Me.Notlaufmodus.Controls.Add(Me.Delay_automatic_box)
        Me.Notlaufmodus.Controls.Add(Me.ReedDelay_box)
        Me.Notlaufmodus.Controls.Add(Me.RegenDelay_box)
        Me.Notlaufmodus.Location = New System.Drawing.Point(4, 22)
        Me.Notlaufmodus.Name = "Notlaufmodus"
        Me.Notlaufmodus.Padding = New System.Windows.Forms.Padding(3)
        Me.Notlaufmodus.Size = New System.Drawing.Size(792, 524)
        Me.Notlaufmodus.TabIndex = 4
        Me.Notlaufmodus.Text = "Notlaufmodus/Erweiterte Einstellungen"
        Me.Notlaufmodus.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(400, 327)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(73, 20)
        Me.Label60.TabIndex = 72
        Me.Label60.Text = "Minuten"
        '
        'sleep_box
        '
        Me.sleep_box.DecimalPlaces = 2
        Me.sleep_box.Enabled = False
        Me.sleep_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sleep_box.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.sleep_box.Location = New System.Drawing.Point(324, 321)
        Me.sleep_box.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.sleep_box.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.sleep_box.Name = "sleep_box"
        Me.sleep_box.Size = New System.Drawing.Size(70, 26)
        Me.sleep_box.TabIndex = 5
        Me.sleep_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sleep_box.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'label_sleep
        '
        Me.label_sleep.AutoSize = True
        Me.label_sleep.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_sleep.Location = New System.Drawing.Point(35, 323)
        Me.label_sleep.Name = "label_sleep"
        Me.label_sleep.Size = New System.Drawing.Size(148, 20)
        Me.label_sleep.TabIndex = 70
        Me.label_sleep.Text = "Sleepmode nach:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(400, 355)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(90, 20)
        Me.Label58.TabIndex = 69
        Me.Label58.Text = "Sekunden"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(400, 387)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(117, 20)
        Me.Label57.TabIndex = 68
        Me.Label57.Text = "Millisekunden"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(35, 419)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(248, 20)
        Me.Label56.TabIndex = 67
        Me.Label56.Text = "Grenzwert ReedDelay On/Off:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(35, 387)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(102, 20)
        Me.Label55.TabIndex = 66
        Me.Label55.Text = "ReedDelay:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(35, 355)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(112, 20)
        Me.Label54.TabIndex = 65
        Me.Label54.Text = "RegenDelay:"
        '
        'Reed_Delay_Off
        '
        Me.Reed_Delay_Off.AutoSize = True
        Me.Reed_Delay_Off.Enabled = False
        Me.Reed_Delay_Off.Location = New System.Drawing.Point(324, 493)
        Me.Reed_Delay_Off.Name = "Reed_Delay_Off"
        Me.Reed_Delay_Off.Size = New System.Drawing.Size(128, 17)
        Me.Reed_Delay_Off.TabIndex = 11
        Me.Reed_Delay_Off.TabStop = True
        Me.Reed_Delay_Off.Text = "ReedDelay immer aus"
        Me.Reed_Delay_Off.UseVisualStyleBackColor = True
        '
        'Reed_Delay_On
        '
        Me.Reed_Delay_On.AutoSize = True
        Me.Reed_Delay_On.Enabled = False
        Me.Reed_Delay_On.Location = New System.Drawing.Point(324, 470)
        Me.Reed_Delay_On.Name = "Reed_Delay_On"
        Me.Reed_Delay_On.Size = New System.Drawing.Size(123, 17)
        Me.Reed_Delay_On.TabIndex = 10
        Me.Reed_Delay_On.TabStop = True
        Me.Reed_Delay_On.Text = "ReedDelay immer an"
        Me.Reed_Delay_On.UseVisualStyleBackColor = True
        '
        'Reed_Delay_automatic
        '
        Me.Reed_Delay_automatic.AutoSize = True
        Me.Reed_Delay_automatic.Enabled = False
        Me.Reed_Delay_automatic.Location = New System.Drawing.Point(324, 449)
        Me.Reed_Delay_automatic.Name = "Reed_Delay_automatic"
        Me.Reed_Delay_automatic.Size = New System.Drawing.Size(172, 17)
        Me.Reed_Delay_automatic.TabIndex = 9
        Me.Reed_Delay_automatic.TabStop = True
        Me.Reed_Delay_automatic.Text = "ReedDelay automatisch setzen"
        Me.Reed_Delay_automatic.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(30, 270)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(299, 29)
        Me.Label53.TabIndex = 61
        Me.Label53.Text = "Erweiterte Einstellungen"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(203, 188)
        Me.Label52.MaximumSize = New System.Drawing.Size(480, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(466, 39)
        Me.Label52.TabIndex = 60
        Me.Label52.Text = resources.GetString("Label52.Text")
        '
        'Notlauf
        '
        Me.Notlauf.AutoSize = True
        Me.Notlauf.Enabled = False
        Me.Notlauf.Location = New System.Drawing.Point(39, 164)
        Me.Notlauf.Name = "Notlauf"
        Me.Notlauf.Size = New System.Drawing.Size(140, 17)
        Me.Notlauf.TabIndex = 1
        Me.Notlauf.Text = "Notlaufmodus aktivieren"
        Me.Notlauf.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(400, 88)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(73, 20)
        Me.Label51.TabIndex = 58
        Me.Label51.Text = "Minuten"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(400, 120)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(73, 20)
        Me.Label50.TabIndex = 57
        Me.Label50.Text = "Minuten"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(35, 120)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(260, 20)
        Me.Label49.TabIndex = 54
        Me.Label49.Text = "Pumpintervall im Notlaufmodus:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(35, 88)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(283, 20)
        Me.Label48.TabIndex = 53
        Me.Label48.Text = "Zeit bis Aktivierung Notlaufmodus:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(30, 30)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(174, 29)
        Me.Label47.TabIndex = 44
        Me.Label47.Text = "Notlaufmodus"
        '
        'NoSignal_box
        '
        Me.NoSignal_box.DecimalPlaces = 2
        Me.NoSignal_box.Enabled = False
        Me.NoSignal_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoSignal_box.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NoSignal_box.Location = New System.Drawing.Point(324, 86)
        Me.NoSignal_box.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NoSignal_box.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NoSignal_box.Name = "NoSignal_box"
        Me.NoSignal_box.Size = New System.Drawing.Size(70, 26)
        Me.NoSignal_box.TabIndex = 3
        Me.NoSignal_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NoSignal_box.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NotIntervall_box
        '
        Me.NotIntervall_box.DecimalPlaces = 2
        Me.NotIntervall_box.Enabled = False
        Me.NotIntervall_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotIntervall_box.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NotIntervall_box.Location = New System.Drawing.Point(324, 118)
        Me.NotIntervall_box.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NotIntervall_box.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NotIntervall_box.Name = "NotIntervall_box"
        Me.NotIntervall_box.Size = New System.Drawing.Size(70, 26)
        Me.NotIntervall_box.TabIndex = 4
        Me.NotIntervall_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NotIntervall_box.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Notlauf_Dynamisch
        '
        Me.Notlauf_Dynamisch.AutoSize = True
        Me.Notlauf_Dynamisch.Enabled = False
        Me.Notlauf_Dynamisch.Location = New System.Drawing.Point(39, 187)
        Me.Notlauf_Dynamisch.Name = "Notlauf_Dynamisch"
        Me.Notlauf_Dynamisch.Size = New System.Drawing.Size(158, 17)
        Me.Notlauf_Dynamisch.TabIndex = 2
        Me.Notlauf_Dynamisch.Text = "Dynamischer Notlaufmodus:"
        Me.Notlauf_Dynamisch.UseVisualStyleBackColor = True
        '
        'Delay_automatic_box
        '
        Me.Delay_automatic_box.Enabled = False
        Me.Delay_automatic_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delay_automatic_box.Location = New System.Drawing.Point(324, 417)
        Me.Delay_automatic_box.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Delay_automatic_box.Name = "Delay_automatic_box"
        Me.Delay_automatic_box.Size = New System.Drawing.Size(70, 26)
        Me.Delay_automatic_box.TabIndex = 8
        Me.Delay_automatic_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Delay_automatic_box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ReedDelay_box
        '
        Me.ReedDelay_box.Enabled = False
        Me.ReedDelay_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReedDelay_box.Location = New System.Drawing.Point(324, 385)
        Me.ReedDelay_box.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.ReedDelay_box.Name = "ReedDelay_box"
        Me.ReedDelay_box.Size = New System.Drawing.Size(70, 26)
        Me.ReedDelay_box.TabIndex = 7
        Me.ReedDelay_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReedDelay_box.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'RegenDelay_box
        '
        Me.RegenDelay_box.Enabled = False
        Me.RegenDelay_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegenDelay_box.Location = New System.Drawing.Point(324, 353)
        Me.RegenDelay_box.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.RegenDelay_box.Name = "RegenDelay_box"
        Me.RegenDelay_box.Size = New System.Drawing.Size(70, 26)
        Me.RegenDelay_box.TabIndex = 6
        Me.RegenDelay_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RegenDelay_box.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel2.Image = CType(resources.GetObject("LinkLabel2.Image"), System.Drawing.Image)
        Me.LinkLabel2.Location = New System.Drawing.Point(802, 490)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(216, 70)
        Me.LinkLabel2.TabIndex = 2
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Image = CType(resources.GetObject("LinkLabel1.Image"), System.Drawing.Image)
        Me.LinkLabel1.Location = New System.Drawing.Point(800, 35)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(216, 70)
        Me.LinkLabel1.TabIndex = 1
        '
        'Adapterbox
        '
        Me.Adapterbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Adapterbox.FormattingEnabled = True
        Me.Adapterbox.Location = New System.Drawing.Point(808, 148)
        Me.Adapterbox.MaximumSize = New System.Drawing.Size(200, 0)
        Me.Adapterbox.Name = "Adapterbox"
        Me.Adapterbox.Size = New System.Drawing.Size(200, 21)
        Me.Adapterbox.TabIndex = 12
        '
        'bearbeite_adapter
        '
        Me.bearbeite_adapter.Location = New System.Drawing.Point(808, 175)
        Me.bearbeite_adapter.Name = "bearbeite_adapter"
        Me.bearbeite_adapter.Size = New System.Drawing.Size(92, 23)
        Me.bearbeite_adapter.TabIndex = 13
        Me.bearbeite_adapter.Text = "bearbeiten"
        Me.bearbeite_adapter.UseVisualStyleBackColor = True
        '
        'neuer_adapter
        '
        Me.neuer_adapter.Location = New System.Drawing.Point(916, 175)
        Me.neuer_adapter.Name = "neuer_adapter"
        Me.neuer_adapter.Size = New System.Drawing.Size(92, 23)
        Me.neuer_adapter.TabIndex = 14
        Me.neuer_adapter.Text = "neu"
        Me.neuer_adapter.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(826, 119)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(151, 16)
        Me.Label59.TabIndex = 71
        Me.Label59.Text = "Programmieradapter"
        '
        'label_debug
        '
        Me.label_debug.AutoSize = True
        Me.label_debug.Location = New System.Drawing.Point(806, 28)
        Me.label_debug.Name = "label_debug"
        Me.label_debug.Size = New System.Drawing.Size(87, 13)
        Me.label_debug.TabIndex = 72
        Me.label_debug.Text = "debug-ausgaben"
        Me.label_debug.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel3.Location = New System.Drawing.Point(850, 285)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(104, 13)
        Me.LinkLabel3.TabIndex = 74
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "entwickler@projekt.example"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel4.LinkVisited = True
        Me.LinkLabel4.Location = New System.Drawing.Point(850, 396)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(109, 13)
        Me.LinkLabel4.TabIndex = 76
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "initiator@projekt.example"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(808, 245)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Idee und Umsetzung:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(812, 265)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(90, 16)
        Me.Label61.TabIndex = 76
        Me.Label61.Text = "Max Muster -"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(916, 265)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(45, 16)
        Me.LinkLabel5.TabIndex = 73
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "maxdev"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.Location = New System.Drawing.Point(916, 376)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(74, 16)
        Me.LinkLabel6.TabIndex = 75
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "webmaster"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(812, 376)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(107, 16)
        Me.Label62.TabIndex = 80
        Me.Label62.Text = "Erika Beispiel -"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(808, 340)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(135, 16)
        Me.Label63.TabIndex = 79
        Me.Label63.Text = "Erweiterungen und"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(808, 356)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(164, 16)
        Me.Label64.TabIndex = 82
        Me.Label64.Text = "Initiator ZendaTia-Projekt:"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel7.Location = New System.Drawing.Point(812, 440)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel7.TabIndex = 77
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "www.projekt.example"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel8.Location = New System.Drawing.Point(812, 460)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(106, 13)
        Me.LinkLabel8.TabIndex = 78
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "forum.projekt.example"
        '
        'checkBox_CrossTaster
        '
        Me.checkBox_CrossTaster.AutoSize = True
        Me.checkBox_CrossTaster.Enabled = False
        Me.checkBox_CrossTaster.Location = New System.Drawing.Point(48, 129)
        Me.checkBox_CrossTaster.Name = "checkBox_CrossTaster"
        Me.checkBox_CrossTaster.Size = New System.Drawing.Size(182, 17)
        Me.checkBox_CrossTaster.TabIndex = 52
        Me.checkBox_CrossTaster.Text = "Taster für Crossmode verwenden"
        Me.checkBox_CrossTaster.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(400, 129)
        Me.Label65.MaximumSize = New System.Drawing.Size(360, 30)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(347, 15)
        Me.Label65.TabIndex = 53
        Me.Label65.Text = "einen Taster für den Crossmode verwenden statt des Schalters"
        '
        'setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1018, 575)
        Me.Controls.Add(Me.label_debug)
        Me.Controls.Add(Me.LinkLabel8)
        Me.Controls.Add(Me.LinkLabel7)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.LinkLabel6)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.LinkLabel5)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.neuer_adapter)
        Me.Controls.Add(Me.bearbeite_adapter)
        Me.Controls.Add(Me.Adapterbox)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "setup"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "ZendaTia Setup Tool"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Radumfang_Tachoimpulse.ResumeLayout(False)
        Me.Radumfang_Tachoimpulse.PerformLayout()
        CType(Me.tacho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radumfang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Querschnitt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reifenbreite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Felgendurchmesser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wegstrecken.ResumeLayout(False)
        Me.Wegstrecken.PerformLayout()
        CType(Me.Hex_schalter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WegRegen_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WegCross_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Intervall_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Offset_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Geschwindigkeitsprogression.ResumeLayout(False)
        Me.Geschwindigkeitsprogression.PerformLayout()
        CType(Me.ProgressionTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pumpe_Regenmodus.ResumeLayout(False)
        Me.Pumpe_Regenmodus.PerformLayout()
        CType(Me.pumpstoesse_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpCross_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tstrecke_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpRegen_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rstrecke_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpNormal_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpTest_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpOff_Test_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpOn_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpOn_Test_Box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PumpOff_Box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LEDs.ResumeLayout(False)
        Me.LEDs.PerformLayout()
        Me.Notlaufmodus.ResumeLayout(False)
        Me.Notlaufmodus.PerformLayout()
        CType(Me.sleep_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoSignal_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotIntervall_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Delay_automatic_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReedDelay_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegenDelay_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
