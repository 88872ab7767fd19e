Imports System.IO

Public Class ChipTest

    ''' <summary>
    ''' Path of one memory image of the simulated chip in the program folder, e.g. "flash" gives
    ''' attiny2313.flash; Bediener deletes all of these before each test, so a file's presence shows
    ''' that the job wrote it.
    ''' </summary>
    Private Shared Function Chip(ByVal speicher As String) As String
        Return Path.Combine(Bediener.Programmordner, "attiny2313." & speicher)
    End Function

    ''' <summary>
    ''' An erased memory of the given size, every byte &amp;HFF.
    ''' </summary>
    Private Shared Function Leer(ByVal groesse As Integer) As Byte()
        Return Enumerable.Repeat(CByte(&HFF), groesse).ToArray()
    End Function

    <Fact>
    Public Sub ProgrammierenFlashesTheAssembledConfiguration()
        Using bediener As New Bediener()
            ' A fresh copy of the sample is loaded and then programmed; the first eight flash
            ' bytes must equal the code that HexTest expects, and the lfuse image must hold
            ' exactly one byte.
            bediener.Laden(bediener.Beispiel("oeler.asm"))
            bediener.Klick(bediener.Form.ZendaTiaProgrammierenToolStripMenuItem)

            Assert.Equal(HexTest.Code, BitConverter.ToString(File.ReadAllBytes(Chip("flash")), 0, 8).Replace("-", ""))
            Assert.Equal({CByte(&HE2)}, File.ReadAllBytes(Chip("lfuse")))
            ' No batch file may be left beside the configuration, and no message box may have
            ' opened.
            Assert.False(File.Exists(bediener.Datei("oeler.bat")))
            Assert.Empty(bediener.Meldungen)
        End Using
    End Sub

    <Fact>
    Public Sub ProgrammierenWithoutConfigurationFlashesTheChosenHexAndItsE2p()
        Using bediener As New Bediener()
            ' Intel HEX records: four data bytes 01 02 03 04 at address 0, then the end record;
            ' the e2p file puts 11 22 at address &H10.
            File.WriteAllText(bediener.Datei("firmware.hex"), ":0400000001020304F2" & vbCrLf & ":00000001FF" & vbCrLf)
            File.WriteAllText(bediener.Datei("firmware.e2p"), ":020010001122BB" & vbCrLf & ":00000001FF" & vbCrLf)
            ' With no configuration loaded, the job asks for a hex file and the queued name
            ' answers that dialog; the e2p file with the same base name is flashed with it.
            bediener.Klick(bediener.Form.ZendaTiaProgrammierenToolStripMenuItem, bediener.Datei("firmware.hex"))

            ' Flash holds the four bytes followed by erased ones; the eeprom check starts at
            ' offset 15 to show &HFF, then the two bytes at 16 and 17, then &HFF.
            Assert.Equal({1, 2, 3, 4, &HFF}, File.ReadAllBytes(Chip("flash")).Take(5).Select(Function(b) CInt(b)))
            Assert.Equal({&HFF, &H11, &H22, &HFF}, File.ReadAllBytes(Chip("eeprom")).Skip(15).Take(4).Select(Function(b) CInt(b)))
        End Using
    End Sub

    <Fact>
    Public Sub AuslesenReadsTheEepromIntoTheForm()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            bediener.Laden(bediener.Beispiel("oeler.asm"))
            ' Only the bytes set below differ from an erased eeprom, so each expected form value
            ' must come from one of them.
            Dim eeprom = Leer(128)
            eeprom(1) = 2 : eeprom(2) = 150
            Dim werte As Byte() = {10, 3, 1, 44, 9, 6, 2, 5, 48, 12, 9, 80, 2, 3, 70, 4, 60, 40, 45, 150, 180, 6}
            werte.CopyTo(eeprom, &H20)
            eeprom(&H40) = &H2B : eeprom(&H41) = &H91
            eeprom(&H60) = 50 : eeprom(&H61) = 100
            eeprom(&H70) = 95 : eeprom(&H71) = 85
            File.WriteAllBytes(Chip("eeprom"), eeprom)

            ' No name is queued, so a file dialog would be cancelled; with a configuration loaded
            ' the read-out must need none and show no message.
            bediener.Klick(form.ZendaTiaAuslesenToolStripMenuItem)

            Assert.Empty(bediener.Meldungen)
            Assert.Equal({2D, 2D, 300D, 3D, 10D, 3D, 6D, 2D, 5D, 12D, 3D, 9D, 80D, 2D, 3D, 70D, 4D, 60D, 40D, 45D, 150D, 180D, 1.5D},
                         {form.tacho.Value, form.radumfang.Value, form.Intervall_Box.Value, form.Offset_box.Value, form.ReedDelay_box.Value,
                          form.Delay_automatic_box.Value, form.rstrecke_box.Value, form.tstrecke_box.Value, form.pumpstoesse_box.Value,
                          form.NoSignal_box.Value, form.NotIntervall_box.Value, form.PumpCross_Box.Value, form.WegCross_Box.Value,
                          form.PumpNormal_Box.Value, form.PumpRegen_Box.Value, form.WegRegen_Box.Value, form.RegenDelay_box.Value,
                          form.PumpTest_box.Value, form.PumpOn_Test_Box.Value, form.PumpOff_Test_Box.Value, form.PumpOn_Box.Value,
                          form.PumpOff_Box.Value, form.sleep_box.Value})
            Assert.Equal({False, False, True, False, True, False, True, True, True, False, False, True, False, False, False, True},
                         {form.Reed_Delay_On.Checked, form.Reed_Delay_Off.Checked, form.Notlauf.Checked, form.Notlauf_Dynamisch.Checked,
                          form.ExtraOelen.Checked, form.AddRain.Checked, form.Speedprogression.Checked, form.CrossSofortPumpen.Checked,
                          form.Blink_NotLauf.Checked, form.LED_Test.Checked, form.BlinkRain_for_Cross.Checked, form.Blink_2sek_Cross.Checked,
                          form.Blink_15sek_Cross.Checked, form.Blink_2sek_Regen.Checked, form.Blink_15sek_Regen.Checked, form.checkBox_CrossTaster.Checked})
            ' The two table rows come from the bytes at &H60 and &H70, paired by position: 50 with
            ' 95 and 100 with 85.
            Assert.Equal("50/95 100/85", bediener.Tabelle())
            ' The read-out must leave no eeprom.hex in the program folder.
            Assert.False(File.Exists(Path.Combine(Bediener.Programmordner, "eeprom.hex")))
        End Using
    End Sub

    <Fact>
    Public Sub AuslesenWithoutConfigurationSavesFlashAndEeprom()
        Using bediener As New Bediener()
            Dim flash = Leer(2048)
            flash(0) = 1 : flash(1) = 2
            File.WriteAllBytes(Chip("flash"), flash)
            Dim eeprom = Leer(128)
            eeprom(&H10) = &H11
            File.WriteAllBytes(Chip("eeprom"), eeprom)

            ' Without a configuration the read-out asks where to save; the flash goes to the
            ' chosen .hex and the eeprom to the .e2p with the same base name.
            bediener.Klick(bediener.Form.ZendaTiaAuslesenToolStripMenuItem, bediener.Datei("sicherung.hex"))

            ' Each record carries 32 bytes (":20"), so the flash line starts 01 02 and then erased
            ' bytes; in the eeprom line, 16 bytes of FF (32 hex digits) come before the 11 at
            ' &H10.
            Assert.StartsWith(":200000000102FFFF", File.ReadAllText(bediener.Datei("sicherung.hex")))
            Assert.StartsWith(":20000000" & New String("F"c, 32) & "11FF", File.ReadAllText(bediener.Datei("sicherung.e2p")))
            Assert.False(File.Exists(bediener.Datei("sicherung.bat")))
        End Using
    End Sub

    <Fact>
    Public Sub WithNoAdapterChosenTheJobsAskForOne()
        ' Every adapter in the shipped config is marked inactive, so none is chosen at start.
        Dim config = File.ReadAllText(Path.Combine(Bediener.Programmordner, "start", "config.xml")).Replace("aktiv=""1""", "aktiv=""0""")
        Using bediener As New Bediener(config)
            bediener.Laden(bediener.Beispiel("oeler.asm"))
            bediener.Klick(bediener.Form.ZendaTiaProgrammierenToolStripMenuItem)
            bediener.Klick(bediener.Form.ZendaTiaAuslesenToolStripMenuItem)
            ' Both jobs stop with the same message, and nothing reaches the chip.
            Assert.Equal({"Programmieradapter auswählen", "Programmieradapter auswählen"}, bediener.Meldungen)
            Assert.False(File.Exists(Chip("flash")))
        End Using
    End Sub

End Class
