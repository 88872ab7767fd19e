' Reads the device's settings back through avrdude and keeps a few setup fields in step with their
' controls. With a file open, the read handler writes a one-off batch file. That file has avrdude
' dump the attiny2313 EEPROM as Intel HEX. The handler runs it, waits, and then parses the dump
' record by record into the form's controls and the speed table. Without an open file, the same
' menu item instead saves both flash and EEPROM under a user-chosen name. The change handlers call
' set_filechanged only when a control differs from its backing field, and the remaining handlers
' open mail or web links.
Imports System.Math
Imports System.Convert
Imports System.IO
Partial Public Class setup
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Flips each of the three panels' visibility on its own, so they are shown or hidden together
    ''' only if they started in the same state.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Adapterbox.Visible = True Then
            Adapterbox.Visible = False
        Else
            Adapterbox.Visible = True
        End If
        If bearbeite_adapter.Visible = True Then
            bearbeite_adapter.Visible = False
        Else
            bearbeite_adapter.Visible = True
        End If

        If neuer_adapter.Visible = True Then
            neuer_adapter.Visible = False
        Else
            neuer_adapter.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Requires avrdude_name to be chosen first. When fileopened is 1 the EEPROM is read into the
    ''' form; any other value makes a flash and EEPROM backup to disk.
    ''' </summary>
    Private Sub ZendaTiaAuslesenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZendaTiaAuslesenToolStripMenuItem.Click
        LinkLabel1.Focus()

        If avrdude_name = "" Then
            MessageBox.Show("Programmieradapter auswählen")
            Exit Sub
        End If
        Dim StreamOut As StreamWriter
        Dim ziel As Boolean
        If fileopened = 1 Then
            ' The command goes through a batch file so avrdude's console is visible, and the
            ' trailing pause keeps that window open until a key is pressed.
            StreamOut = New StreamWriter(path & "\load_eeprom.bat")
            If avrdude_port = "" Then
                StreamOut.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -U eeprom:r:""" & path & "\eeprom.hex"":i")
            Else
                StreamOut.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -P " & avrdude_port & " -U eeprom:r:""" & path & "\eeprom.hex"":i")
            End If
            StreamOut.WriteLine("pause")
            StreamOut.Close()
            ' Wait is True, so this call blocks until the batch window closes, and eeprom.hex is
            ' complete before it is opened below.
            Shell(path & "\load_eeprom.bat", AppWinStyle.NormalFocus, True)
            My.Computer.FileSystem.DeleteFile(path & "\load_eeprom.bat")
            Dim StreamIn As StreamReader = Nothing
            Try
                ' Each line is an Intel HEX record: a colon, a two-digit count, a four-digit
                ' address, a two-digit type, then the data, so data byte k sits at characters 9+2k
                ' and 10+2k.
                StreamIn = New StreamReader(path & "\eeprom.hex", System.Text.Encoding.Default)
                Dim n As String
                n = StreamIn.ReadLine
                ziel = True
                Dim wert1 As Integer
                Dim wert1_s As String
                Dim drei_bytes As Integer
                ' The loop stops only after the record at address 0x60. If the file ends first,
                ' ReadLine returns Nothing, indexing it throws, and the Catch takes over.
                While ziel = True
                    ' n(5) is the third digit of the address, so with 32-byte records the cases
                    ' pick the records starting at 0x00, 0x20, 0x40 and 0x60; for example
                    ' ":200020..." gives "2".
                    Select Case n(5)
                        Case "0"
                            ' Takes bytes 1 and 2 of the record at 0x00. Rad has to be set here
                            ' before the 0x20 record divides by it.
                            tacho.Value = Convert.ToUInt16((n(11) & n(12)), 16)
                            Rad = Convert.ToUInt16((n(13) & n(14)), 16)
                        Case "2"
                            ReedDelay_box.Value = Convert.ToUInt16((n(9) & n(10)), 16)
                            Delay_automatic_box.Value = Convert.ToUInt16((n(11) & n(12)), 16)
                            ' Bytes 2 and 3 joined as hex digits form a big-endian 16-bit value,
                            ' so 07 D0 gives 2000; that value divided by Rad gives radumfang.
                            drei_bytes = Convert.ToUInt16((n(13) & n(14) & n(15) & n(16)), 16)
                            radumfang.Value = Round(drei_bytes / Rad, 2)
                            Intervall_Box.Value = drei_bytes
                            ' Uses the Intervall field rather than the value just read. For
                            ' example, Intervall 2000 and byte 04 give 2000 * 5 / 1000 = 10.0.
                            Offset_box.Value = Round(Intervall * (Convert.ToUInt16(n(17) & n(18), 16) + 1) / 1000, 1)
                            rstrecke_box.Value = Convert.ToUInt16((n(19) & n(20)), 16)
                            tstrecke_box.Value = Convert.ToUInt16((n(21) & n(22)), 16)
                            pumpstoesse_box.Value = Convert.ToUInt16((n(23) & n(24)), 16)
                            ' This field and the other ones scaled by 0.25 hold quarter units, so
                            ' byte 0A (10) shows as 2.50.
                            NoSignal_box.Value = Round(Convert.ToUInt16((n(25) & n(26)), 16) * 0.25, 2)
                            NotIntervall_box.Value = Round(Convert.ToUInt16((n(27) & n(28)), 16) * 0.25, 2)
                            PumpCross_Box.Value = Convert.ToUInt16((n(29) & n(30)), 16)
                            WegCross_Box.Value = Convert.ToUInt16((n(31) & n(32)), 16)
                            PumpNormal_Box.Value = Convert.ToUInt16((n(33) & n(34)), 16)
                            PumpRegen_Box.Value = Convert.ToUInt16((n(35) & n(36)), 16)
                            WegRegen_Box.Value = Convert.ToUInt16((n(37) & n(38)), 16)
                            RegenDelay_box.Value = Convert.ToUInt16((n(39) & n(40)), 16)
                            PumpTest_box.Value = Convert.ToUInt16((n(41) & n(42)), 16)
                            PumpOn_Test_Box.Value = Convert.ToUInt16((n(43) & n(44)), 16)
                            PumpOff_Test_Box.Value = Convert.ToUInt16((n(45) & n(46)), 16)
                            PumpOn_Box.Value = Convert.ToUInt16((n(47) & n(48)), 16)
                            PumpOff_Box.Value = Convert.ToUInt16((n(49) & n(50)), 16)
                            sleep_box.Value = Round(Convert.ToUInt16((n(51) & n(52)), 16) * 0.25, 2)
                        Case "4"
                            wert1 = Convert.ToUInt16((n(9) & n(10)), 16)
                            ' Convert.ToString in base 2 drops leading zeros, so the padding makes
                            ' index 0 bit 7 and index 7 bit 0. For example, A0 becomes 10100000,
                            ' which checks Reed_Delay_On and Notlauf and clears the rest.
                            wert1_s = Convert.ToString(wert1, 2)
                            While Len(wert1_s) < 8
                                wert1_s = "0" & wert1_s
                            End While
                            ' Set to checked every time, whatever the flag byte holds.
                            Reed_Delay_automatic.Checked = True
                            If wert1_s(0) = "0" Then Reed_Delay_On.Checked = False Else Reed_Delay_On.Checked = True
                            If wert1_s(1) = "0" Then Reed_Delay_Off.Checked = False Else Reed_Delay_Off.Checked = True
                            If wert1_s(2) = "0" Then Notlauf.Checked = False Else Notlauf.Checked = True
                            If wert1_s(3) = "0" Then Notlauf_Dynamisch.Checked = False Else Notlauf_Dynamisch.Checked = True
                            If wert1_s(4) = "0" Then ExtraOelen.Checked = False Else ExtraOelen.Checked = True
                            If wert1_s(5) = "0" Then AddRain.Checked = False Else AddRain.Checked = True
                            If wert1_s(6) = "0" Then Speedprogression.Checked = False Else Speedprogression.Checked = True
                            If wert1_s(7) = "0" Then CrossSofortPumpen.Checked = False Else CrossSofortPumpen.Checked = True
                            ' The second flag byte, at address 0x41, maps its bits the same way,
                            ' most significant first, onto the blink, LED and cross-button
                            ' options.
                            wert1 = Convert.ToUInt16((n(11) & n(12)), 16)
                            wert1_s = Convert.ToString(wert1, 2)
                            While Len(wert1_s) < 8
                                wert1_s = "0" & wert1_s
                            End While
                            If wert1_s(0) = "0" Then Blink_NotLauf.Checked = False Else Blink_NotLauf.Checked = True
                            If wert1_s(1) = "0" Then LED_Test.Checked = False Else LED_Test.Checked = True
                            If wert1_s(2) = "0" Then BlinkRain_for_Cross.Checked = False Else BlinkRain_for_Cross.Checked = True
                            If wert1_s(3) = "0" Then Blink_2sek_Cross.Checked = False Else Blink_2sek_Cross.Checked = True
                            If wert1_s(4) = "0" Then Blink_15sek_Cross.Checked = False Else Blink_15sek_Cross.Checked = True
                            If wert1_s(5) = "0" Then Blink_2sek_Regen.Checked = False Else Blink_2sek_Regen.Checked = True
                            If wert1_s(6) = "0" Then Blink_15sek_Regen.Checked = False Else Blink_15sek_Regen.Checked = True
                            If wert1_s(7) = "0" Then checkBox_CrossTaster.Checked = False Else checkBox_CrossTaster.Checked = True


                        Case "6"
                            ' Clearing ziel makes this the last record processed; one more line is
                            ' still read before the loop test ends it.
                            ziel = False
                            ' speed(0,0) counts the stored pairs, and speed(1,0) is the character
                            ' index of the next data byte, starting at 9, the first data byte.
                            speed(0, 0) = 0
                            speed(1, 0) = 9
                            Dim stopp As Boolean
                            stopp = False
                            ' A first pair of FF and FF, the value of erased EEPROM, leaves the
                            ' table with zero entries.
                            If n(9) & n(10) = "FF" And n(41) & n(42) = "FF" Then
                                stopp = True
                            End If
                            While stopp = False
                                ' ReDim Preserve may only grow the last dimension, so each new
                                ' entry is a new column holding both values of one pair.
                                ReDim Preserve speed(1, speed(0, 0) + 1)
                                speed(0, 0) = speed(0, 0) + 1
                                ' Pair i takes data byte i of this record and the byte 16
                                ' positions later (32 characters on) as its two values.
                                speed(0, speed(0, 0)) = Convert.ToUInt16((n(speed(1, 0)) & n(speed(1, 0) + 1)), 16)
                                speed(1, speed(0, 0)) = Convert.ToUInt16((n(speed(1, 0) + 32) & n(speed(1, 0) + 33)), 16)
                                speed(1, 0) = speed(1, 0) + 2
                                If n(speed(1, 0)) & n(speed(1, 0) + 1) = "FF" And n(speed(1, 0) + 32) & n(speed(1, 0) + 33) = "FF" Then
                                    stopp = True
                                End If
                                ' Index 41 is reached after 16 pairs, which covers the whole first
                                ' half of the record.
                                If speed(1, 0) = 41 Then stopp = True
                            End While
                            fill_progressiontable()
                    End Select
                    ' Runs after every record, including lines that no case matches.
                    updatelabel()
                    n = StreamIn.ReadLine
                End While
                StreamIn.Close()
                ' The dump is deleted once it has been parsed.
                My.Computer.FileSystem.DeleteFile(path & "\eeprom.hex")
            Catch ex As Exception
                ' A file left from this failed read must not be read as the next one.
                If StreamIn IsNot Nothing Then StreamIn.Close()
                If My.Computer.FileSystem.FileExists(path & "\eeprom.hex") Then My.Computer.FileSystem.DeleteFile(path & "\eeprom.hex")
                MessageBox.Show("Es gab einen Fehler beim Auslesen des ZendaTia," & vbCr & "bitte nocheinmal versuchen.")
            End Try
        Else

            Dim datein_typ As String
            ' The dialog's filter is saved here and restored afterwards so other uses of
            ' SaveFileDialog1 keep their own filter.
            datein_typ = SaveFileDialog1.Filter
            SaveFileDialog1.Filter = "ZendaTia-Firmware (*.hex)|*.hex|Alle Dateien|*.*"
            SaveFileDialog1.FileName = "*.hex"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim dateiout As String
                dateiout = SaveFileDialog1.FileName
                ' Trims back to the last dot, so backup.hex becomes "backup." and the bat, hex and
                ' e2p suffixes can be appended.
                While dateiout(Len(dateiout) - 1) <> "."
                    dateiout = dateiout.Remove(Len(dateiout) - 1)
                End While

                StreamOut = New StreamWriter(dateiout & "bat")
                If avrdude_port = "" Then
                    ' Flash goes to the .hex name and EEPROM to a .e2p file beside it, both in
                    ' Intel HEX format.
                    StreamOut.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -U flash:r:""" & dateiout & "hex"":i")
                    StreamOut.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -U eeprom:r:""" & dateiout & "e2p"":i")
                Else
                    StreamOut.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -P " & avrdude_port & " -U flash:r:""" & dateiout & "hex"":i")
                    StreamOut.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -P " & avrdude_port & " -U eeprom:r:""" & dateiout & "e2p"":i")
                End If
                StreamOut.WriteLine("pause")
                StreamOut.Close()
                ' Runs and waits as in the read branch, so the batch file is deleted only after
                ' avrdude has finished.
                Shell(dateiout & "bat", AppWinStyle.NormalFocus, True)
                My.Computer.FileSystem.DeleteFile(dateiout & "bat")
            End If
            SaveFileDialog1.Filter = datein_typ
            SaveFileDialog1.FileName = ""

        End If
    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Process.Start hands the mailto or web URI to the system's default handler; the other
        ' link handlers work the same way.
        System.Diagnostics.Process.Start("mailto:contact@oiler.example?Subject=Konfigtool")
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("mailto:developer@oiler.example?Subject=Konfigtool")
    End Sub
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start("http://forum.example/profile.php?mode=viewprofile&u=101")
    End Sub
    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start("http://forum.example/profile.php?mode=viewprofile&u=102")
    End Sub
    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        System.Diagnostics.Process.Start("http://www.oiler.example")
    End Sub
    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        System.Diagnostics.Process.Start("http://www.forum.example")
    End Sub
    Private Sub sleep_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sleep_box.ValueChanged
        If fileopened = 1 Then
            ' sleep holds quarter units, so a box value of 1.5 corresponds to 6.
            If sleep_box.Value * 4 <> sleep Then
                set_filechanged(True)
                sleep = sleep_box.Value * 4
                ' Writing back sleep/4 raises ValueChanged again, where value*4 now equals sleep,
                ' so nothing more happens. Box values set while reading the EEPROM also pass
                ' through here, since fileopened is 1 then.
                sleep_box.Value = sleep / 4
            End If
        End If
    End Sub
    Private Sub CrossSofortPumpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrossSofortPumpen.CheckedChanged
        ' Only a real difference from the stored flag marks the file changed, so setting the box
        ' to the value it already matches leaves the changed state alone.
        If CrossSofortPumpen.Checked <> Cross_SofortPumpen Then
            set_filechanged(True)
        End If
        Cross_SofortPumpen = CrossSofortPumpen.Checked
    End Sub
    Private Sub CrossTaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBox_CrossTaster.CheckedChanged
        ' Follows the same pattern as CrossSofortPumpen: compare with the stored flag, mark the
        ' file if they differ, then sync the flag.
        If checkBox_CrossTaster.Checked <> CrossTaster Then
            set_filechanged(True)
        End If
        CrossTaster = checkBox_CrossTaster.Checked
    End Sub

End Class
