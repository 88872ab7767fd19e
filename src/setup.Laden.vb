' Loads a configuration file picked in an open-file dialog into the setup form. It first disables
' every control and resets every option flag, then searches the file for each setting by its key
' prefix and re-enables the control of each setting it finds. Next it derives the dependent limits
' in a fixed order (circumference range, interval range, wheel count, offset range) and clamps
' each numeric setting into its control's range, or replaces it with a default when its key was
' missing. Any clamp or default calls set_filechanged(True). The shared field fileopened carries
' the dialog result and the loaded state from one click to the next.
Imports System.IO
Imports System.Text.Encoding
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Menu handler for loading a configuration. fileopened is 1 while a file is loaded and holds
    ''' the raw DialogResult value in between, where OK is 1 and Cancel is 2. Only a result of 1
    ''' runs the load. Every "found" branch below only enables controls, and every later block reads
    ''' Enabled to choose between clamping a read value and substituting a default. So the read
    ''' section must finish before any limit or value is set.
    ''' </summary>
    Private Sub KonfigurationLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KonfigurationLadenToolStripMenuItem.Click
        ' With a file already loaded, cancelling the dialog must not drop the loaded state. Cancel
        ' (2) is parked as 3 and turned back into 1 at the end of the handler.
        If (fileopened = 1) Then
            fileopened = OpenFileDialog1.ShowDialog()
            If fileopened = 2 Then
                fileopened = 3
            End If
        Else
            ' No file is loaded yet. A cancel here leaves fileopened at 2, so the next click takes
            ' this branch again.
            fileopened = OpenFileDialog1.ShowDialog()
            ' Only on the first load does the direct-circumference box start unchecked. On later
            ' loads it keeps the user's choice, which then decides whether radumfang is editable.
            umfang_direkt.Checked = False
        End If


        If fileopened = 1 Then
            ' Only the bare file name is kept in config_name. The full path is read from the
            ' dialog each time it is needed.
            config_name = New FileInfo(OpenFileDialog1.FileName).Name
            ' The changed flag starts cleared here. Every later clamp or default sets it again, so
            ' after loading it is True only if the file's values had to be adjusted.
            set_filechanged(False)

            ' Every setting control is disabled up front. Each one is re-enabled only if its key
            ' is found below, and its Enabled state later decides between keeping the file value
            ' and using a default.
            tacho.Enabled = False
            radumfang.Enabled = umfang_direkt.Checked
            umfang_direkt.Enabled = False
            berechne_radumfang.Enabled = False
            Querschnitt.Enabled = False
            Felgendurchmesser.Enabled = False
            Reifenbreite.Enabled = False
            Offset_box.Enabled = False
            ReedDelay_box.Enabled = False
            Delay_automatic_box.Enabled = False
            rstrecke_box.Enabled = False
            tstrecke_box.Enabled = False
            pumpstoesse_box.Enabled = False
            ProgressionTable.Enabled = False
            NoSignal_box.Enabled = False
            NotIntervall_box.Enabled = False
            sleep_box.Enabled = False
            PumpCross_Box.Enabled = False
            WegCross_Box.Enabled = False
            PumpRegen_Box.Enabled = False
            WegRegen_Box.Enabled = False
            RegenDelay_box.Enabled = False
            PumpNormal_Box.Enabled = False
            PumpTest_box.Enabled = False
            PumpOn_Box.Enabled = False
            PumpOff_Box.Enabled = False
            PumpOn_Test_Box.Enabled = False
            PumpOff_Test_Box.Enabled = False
            Intervall_Box.Enabled = False
            Speedprogression.Enabled = False
            Reed_Delay_On.Enabled = False
            Reed_Delay_Off.Enabled = False
            Reed_Delay_automatic.Enabled = False
            ExtraOelen.Enabled = False
            AddRain.Enabled = False
            CrossSofortPumpen.Enabled = False
            checkBox_CrossTaster.Enabled = False
            Blink_NotLauf.Enabled = False
            Notlauf_Dynamisch.Enabled = False
            Notlauf.Enabled = False
            LED_Test.Enabled = False
            BlinkRain_for_Cross.Enabled = False
            Blink_15sek_Cross.Enabled = False
            Blink_15sek_Regen.Enabled = False
            Blink_2sek_Cross.Enabled = False
            Blink_2sek_Regen.Enabled = False

            ' The correct-values view is switched off and locked while loading and is unlocked
            ' again after all keys have been read.
            show_correct_values.Enabled = False
            show_correct_values.Checked = False

            ' cleared is True only while the table is emptied and the flags are reset, so any code
            ' that reads it during these steps sees True.
            cleared = True
            ProgressionTable.Rows.Clear()
            ' All option flags are reset to False, so a flag whose key is missing from the file
            ' ends up unchecked instead of keeping the previous file's value.
            Force_ReedDelay_Off = False
            Force_ReedDelay_On = False
            Enable_SpeedProgression = False
            Enable_ExtraOelen = False
            Add_Rain = False
            Cross_SofortPumpen = False
            Enable_Notlauf = False
            Enable_BlinkNotlauf = False
            Enable_Notlauf_Dynamisch = False
            Enable_LED_Test = False
            Enable_BlinkRain_for_Cross = False
            Enable_Blink2sek_CrossLED = False
            Enable_Blink15sek_CrossLED = False
            Enable_Blink2sek_extRegenLED = False
            Enable_Blink15sek_extRegenLED = False
            cleared = False

            ' Each setting is looked up by the text that starts its line. On success its control
            ' is enabled; on failure a message box names the setting ("not found, wrong file?")
            ' and the control stays disabled, so a default is used further down. Chr(13) breaks
            ' the message onto a second line.
            If (lies_variable(OpenFileDialog1.FileName, ".equ tachopulse=", Tachopulse) = False) Then
                MessageBox.Show("Variable ""Tachopulse"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                tacho.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ reeddelay=", ReedDelay) = False) Then
                MessageBox.Show("Variable ""ReedDelay"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Reed_Delay_automatic.Enabled = True
                Reed_Delay_automatic.Checked = True
                ReedDelay_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ delay_automatic=", Delay_automatic) = False) Then
                MessageBox.Show("Variable ""Delay_automatic"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Delay_automatic_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ intervall=", Intervall) = False) Then
                MessageBox.Show("Variable ""Intervall"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Intervall_Box.Enabled = True
            End If
            ' The Rad value drives the whole circumference group, so its presence enables all five
            ' related controls. Together with Intervall_Box it later decides whether the
            ' circumference is computed or defaulted.
            If (lies_variable(OpenFileDialog1.FileName, ".equ rad=", Rad) = False) Then
                MessageBox.Show("Variable ""Rad"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Reifenbreite.Enabled = True
                Querschnitt.Enabled = True
                Felgendurchmesser.Enabled = True
                umfang_direkt.Enabled = True
                berechne_radumfang.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ hex_offset=", OffSet) = False) Then
                MessageBox.Show("Variable ""Hex_Offset"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Offset_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ rstrecke=", RStrecke) = False) Then
                MessageBox.Show("Variable ""RStrecke"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                rstrecke_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ tstrecke=", TStrecke) = False) Then
                MessageBox.Show("Variable ""TStrecke"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                tstrecke_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumpstoesse=", Pumpstoesse) = False) Then
                MessageBox.Show("Variable ""Pumpstoesse"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                pumpstoesse_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ nosignal=", NoSignal) = False) Then
                MessageBox.Show("Variable ""NoSignal"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                NoSignal_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ notintervall=", NotIntervall) = False) Then
                MessageBox.Show("Variable ""NotIntervall"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                NotIntervall_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumpcross=", PumpCross) = False) Then
                MessageBox.Show("Variable ""PumpCross"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpCross_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ sleepmode=", sleep) = False) Then
                MessageBox.Show("Variable ""SleepMode"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                sleep_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ wegcross=", WegCross) = False) Then
                MessageBox.Show("Variable ""WegCross"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                WegCross_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumpnormal=", PumpNormal) = False) Then
                MessageBox.Show("Variable ""Pumpnormal"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpNormal_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ wegregen=", WegRegen) = False) Then
                MessageBox.Show("Variable ""WegRegen"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                WegRegen_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ regendelay=", RegenDelay) = False) Then
                MessageBox.Show("Variable ""RegenDelay"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                RegenDelay_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ PumpRegen=", PumpRegen) = False) Then
                MessageBox.Show("Variable ""PumpRegen"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpRegen_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumptest=", PumpTest) = False) Then
                MessageBox.Show("Variable ""PumpTest"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpTest_box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumpontest=", PumpOnTest) = False) Then
                MessageBox.Show("Variable ""PumpOnTest"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpOn_Test_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumpofftest=", PumpOffTest) = False) Then
                MessageBox.Show("Variable ""PumpOffTest"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpOff_Test_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumpon=", PumpOn) = False) Then
                MessageBox.Show("Variable ""PumpOn"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpOn_Box.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, ".equ pumpoff=", PumpOff) = False) Then
                MessageBox.Show("Variable ""PumpOff"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                PumpOff_Box.Enabled = True
            End If
            ' Boolean options use a different pattern, a define whose key ends at the opening
            ' parenthesis, instead of the ".equ name=" pattern used for numbers above.
            If (lies_variable(OpenFileDialog1.FileName, "#define force_reeddelay_on(", Force_ReedDelay_On) = False) Then
                MessageBox.Show("Variable ""Force_ReedDelay_On"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Reed_Delay_On.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define force_reeddelay_off(", Force_ReedDelay_Off) = False) Then
                MessageBox.Show("Variable ""Force_ReedDelay_Off"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Reed_Delay_Off.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_extraoelen(", Enable_ExtraOelen) = False) Then
                MessageBox.Show("Variable ""Enable_ExtraOelen"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                ExtraOelen.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define add_rain(", Add_Rain) = False) Then
                MessageBox.Show("Variable ""Add_Rain"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                AddRain.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define cross_sofortpumpen(", Cross_SofortPumpen) = False) Then
                MessageBox.Show("Variable ""Cross_SofortPumpen"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                CrossSofortPumpen.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_speedprogression(", Enable_SpeedProgression) = False) Then
                MessageBox.Show("Variable ""Enable_SpeedProgression"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Speedprogression.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_blinknotlauf(", Enable_BlinkNotlauf) = False) Then
                MessageBox.Show("Variable ""Enable_BlinkNotlauf"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Blink_NotLauf.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_notlauf(", Enable_Notlauf) = False) Then
                MessageBox.Show("Variable ""Enable_Notlauf"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Notlauf.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_notlauf_dynamisch(", Enable_Notlauf_Dynamisch) = False) Then
                MessageBox.Show("Variable ""Enable_Notlauf_Dynamisch"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Notlauf_Dynamisch.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_led_test(", Enable_LED_Test) = False) Then
                MessageBox.Show("Variable ""Enable_LED_Test"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                LED_Test.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_blinkrain_for_cross(", Enable_BlinkRain_for_Cross) = False) Then
                MessageBox.Show("Variable ""Enable_BlinkRain_for_Cross"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                BlinkRain_for_Cross.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_blink2sek_extregenled(", Enable_Blink2sek_extRegenLED) = False) Then
                MessageBox.Show("Variable ""Enable_Blink2sek_extRegenLED"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Blink_2sek_Regen.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_blink15sek_extregenled(", Enable_Blink15sek_extRegenLED) = False) Then
                MessageBox.Show("Variable ""Enable_Blink15sek_extRegenLED"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Blink_15sek_Regen.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_blink2sek_crossled(", Enable_Blink2sek_CrossLED) = False) Then
                MessageBox.Show("Variable ""Enable_Blink2sek_CrossLED"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Blink_2sek_Cross.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define enable_blink15sek_crossled(", Enable_Blink15sek_CrossLED) = False) Then
                MessageBox.Show("Variable ""Enable_Blink15sek_CrossLED"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                Blink_15sek_Cross.Enabled = True
            End If
            If (lies_variable(OpenFileDialog1.FileName, "#define CrossMode_Taster(", CrossTaster) = False) Then
                MessageBox.Show("Variable ""CrossMode_Taster"" nicht gefunden," & Chr(13) & "falsche Datei?")
            Else
                checkBox_CrossTaster.Enabled = True
            End If
            ' The progression table is read by its own routine. Its result only decides whether
            ' the table grid is enabled; the rows are filled later by fill_progressiontable.
            If (lies_speedprogression(OpenFileDialog1.FileName) = False) Then
                MessageBox.Show("Es ist ein Fehler beim Einlesen der Speedprogressions-Tabelle aufgetreten," & Chr(13) & _
                                "falsche Datei?")
            Else
                ProgressionTable.Enabled = True
            End If

            ' From here on the values are checked and limited. The order matters, because each
            ' range below is derived from the value settled just before it.
            show_correct_values.Enabled = True
            ' The circumference minimum is derived from Intervall as read, before Intervall itself
            ' is clamped. For example, Intervall 333 gives 333/255 + 0.01 = 1.3159, which rounds
            ' to 1.32. This keeps Intervall/umfang at about 255 or below.
            radumfang.Minimum = Math.Round((Intervall / 255 + 0.01), 2)
            radumfang.Maximum = 10

            ' The circumference is computed only when both Intervall and Rad were found. For
            ' example, 333/168 = 1.982, which rounds to 1.98. Otherwise it falls back to 1.98.
            If (Intervall_Box.Enabled And umfang_direkt.Enabled) Then
                umfang = Math.Round((Intervall / Rad), 2)
                ' These are two independent checks instead of ElseIf. With the maximum fixed at
                ' 10, both cannot fire for the same value.
                If radumfang.Minimum > umfang Then
                    umfang = radumfang.Minimum
                    set_filechanged(True)
                End If

                If radumfang.Maximum < umfang Then
                    umfang = radumfang.Maximum
                    set_filechanged(True)
                End If
            Else
                umfang = 1.98
                set_filechanged(True)
            End If
            ' radumfang gets its value only after clamping, so the assignment always stays within
            ' its limits.
            radumfang.Value = umfang

            ' The interval range follows from the circumference. For umfang 1.98, the minimum is
            ' Round(2.98) = 3 and the maximum is Round(504.9 - 1) = 504, which is then capped to
            ' 500. The minimum keeps Intervall/umfang above 1, so Rad below is at least 1 and the
            ' offset division never divides by zero.
            Intervall_Box.Minimum = Math.Round(radumfang.Value + 1)
            ' The maximum of umfang*255 - 1 keeps Intervall/umfang below 255, so Rad after
            ' rounding is at most 255.
            Intervall_Box.Maximum = Math.Round((radumfang.Value * 255) - 1)
            If (Intervall_Box.Maximum > 500) Then
                Intervall_Box.Maximum = 500
            End If
            ' Same pattern as each block below: clamp the read value into the control's limits, or
            ' use a default when its key was missing. Either change marks the file as changed
            ' before the value is written to the control.
            If (Intervall_Box.Enabled) Then
                If (Intervall_Box.Minimum > Intervall) Then
                    Intervall = CInt(Intervall_Box.Minimum)
                    set_filechanged(True)
                End If
                If (Intervall_Box.Maximum < Intervall) Then
                    Intervall = CInt(Intervall_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                Intervall = 333
                set_filechanged(True)
            End If
            ' Intervall is written only after it is clamped or defaulted, so the value is inside
            ' the box's range when assigned.
            Intervall_Box.Value = Intervall

            ' The wheel count is recomputed from the settled interval and circumference, not taken
            ' from the file. For example, 333/1.98 = 168.18, and CInt rounds this to 168.
            Rad = CInt(Intervall / umfang)
            ' fileopened is 0 only while the two offset limits are set and is back at 1 before the
            ' offset value is touched. Code elsewhere that reads fileopened sees 0 during just
            ' these two assignments.
            fileopened = 0
            ' One offset step is umfang*Rad/1000. For umfang 1.98 and Rad 168 that is 0.33264, so
            ' the minimum rounds to 0.3 and the 240-step maximum of 79.83 rounds to 79.8, which is
            ' then capped at 20.
            Offset_box.Minimum = Math.Round(((radumfang.Value * Rad) / 1000), 1)
            Offset_box.Maximum = Math.Round(((240 * radumfang.Value * Rad) / 1000), 1)

            fileopened = 1
            If (Offset_box.Maximum > 20) Then
                Offset_box.Maximum = 20
            End If
            ' The file stores the offset as a step count, while the box shows (OffSet + 1) steps.
            ' For example, OffSet 8 gives 9 * 332.64 / 1000 = 2.99, which rounds to 3.0. That
            ' value is then kept inside the box's limits, or 3 is used when the key was missing.
            If (Offset_box.Enabled) Then
                If (Offset_box.Minimum > Math.Round((((OffSet + 1) * Rad * radumfang.Value) / 1000), 1)) Then
                    Offset_box.Value = Offset_box.Minimum
                    set_filechanged(True)
                ElseIf (Offset_box.Maximum < Math.Round((((OffSet + 1) * Rad * radumfang.Value) / 1000), 1)) Then
                    Offset_box.Value = Offset_box.Maximum
                    set_filechanged(True)
                Else
                    Offset_box.Value = Math.Round((((OffSet + 1) * Rad * radumfang.Value) / 1000), 1)
                End If
            Else
                Offset_box.Value = 3
                set_filechanged(True)
            End If
            ' The box value is converted back into a step count so that OffSet matches what the
            ' box shows. For example, 3.0 * 1000 / 332.64 = 9.019, minus 1 gives 8.019, and CInt
            ' gives 8.
            OffSet = CInt(((Offset_box.Value * 1000) / (radumfang.Value * Rad)) - 1)

            ' The tacho pulse count is clamped to the control's own limits, or set to 1 when the
            ' key was missing.
            If (tacho.Enabled) Then
                If (tacho.Minimum > Tachopulse) Then
                    Tachopulse = CInt(tacho.Minimum)
                    set_filechanged(True)
                ElseIf (tacho.Maximum < Tachopulse) Then
                    Tachopulse = CInt(tacho.Maximum)
                    set_filechanged(True)
                End If
            Else
                Tachopulse = 1
                set_filechanged(True)
            End If
            tacho.Value = Tachopulse

            ' NoSignal is stored at four times the box's scale, so the comparisons use NoSignal/4
            ' and a clamp writes back the limit times 4. For example, NoSignal 40 shows as 10.
            If (NoSignal_box.Enabled) Then
                If (NoSignal_box.Minimum > (NoSignal / 4)) Then
                    NoSignal = CInt(NoSignal_box.Minimum * 4)
                    set_filechanged(True)
                ElseIf (NoSignal_box.Maximum < (NoSignal / 4)) Then
                    NoSignal = CInt(NoSignal_box.Maximum * 4)
                    set_filechanged(True)
                End If
                ' Sets sleep's upper limit one below the NoSignal just read, in the box's units.
                ' The sleep block below clamps against this limit, so this step must stay ahead
                ' of it.
                sleep_box.Maximum = NoSignal / 4 - 1
            Else
                ' With no NoSignal in the file, the default is 40 (shown as 10) and the sleep
                ' limit is set directly to 30 instead of being derived.
                NoSignal = 40
                set_filechanged(True)
                sleep_box.Maximum = 30
            End If
            NoSignal_box.Value = NoSignal / 4

            ' NotIntervall uses the same four-to-one scale as NoSignal. Its default of 8 shows as
            ' 2.
            If (NotIntervall_box.Enabled) Then
                If (NotIntervall_box.Minimum > (NotIntervall / 4)) Then
                    NotIntervall = CInt(NotIntervall_box.Minimum * 4)
                    set_filechanged(True)
                ElseIf (NotIntervall_box.Maximum < (NotIntervall / 4)) Then
                    NotIntervall = CInt(NotIntervall_box.Maximum * 4)
                    set_filechanged(True)
                End If
            Else
                NotIntervall = 8
                set_filechanged(True)
            End If
            NotIntervall_box.Value = NotIntervall / 4

            ' Sleep also uses the four-to-one scale and is clamped against the limit derived from
            ' NoSignal above. The two checks are separate Ifs, and the maximum check runs last.
            If (sleep_box.Enabled) Then
                If (sleep_box.Minimum > (sleep / 4)) Then
                    sleep = CInt(sleep_box.Minimum * 4)
                    set_filechanged(True)
                End If
                If (sleep_box.Maximum < (sleep / 4)) Then
                    sleep = CInt(sleep_box.Maximum * 4)
                    set_filechanged(True)
                End If
            Else
                ' The sleep default of 3 is in the stored scale, so the box receives 3/4.
                sleep = 3
                set_filechanged(True)
            End If
            sleep_box.Value = sleep / 4

            ' The remaining numeric settings all follow the same clamp-or-default pattern, and
            ' each has its own fixed default.
            If (rstrecke_box.Enabled) Then
                If (rstrecke_box.Minimum > RStrecke) Then
                    RStrecke = CInt(rstrecke_box.Minimum)
                    set_filechanged(True)
                ElseIf (rstrecke_box.Maximum < RStrecke) Then
                    RStrecke = CInt(rstrecke_box.Maximum)
                    set_filechanged(True)
                End If
            Else
                RStrecke = 5
                set_filechanged(True)
            End If
            rstrecke_box.Value = RStrecke

            If (tstrecke_box.Enabled) Then
                If (tstrecke_box.Minimum > TStrecke) Then
                    TStrecke = CInt(tstrecke_box.Minimum)
                    set_filechanged(True)
                ElseIf (tstrecke_box.Maximum < TStrecke) Then
                    TStrecke = CInt(tstrecke_box.Maximum)
                    set_filechanged(True)
                End If
            Else
                TStrecke = 1
                set_filechanged(True)
            End If
            tstrecke_box.Value = TStrecke

            If (pumpstoesse_box.Enabled) Then
                If (pumpstoesse_box.Minimum > Pumpstoesse) Then
                    Pumpstoesse = CInt(pumpstoesse_box.Minimum)
                    set_filechanged(True)
                ElseIf (pumpstoesse_box.Maximum < Pumpstoesse) Then
                    Pumpstoesse = CInt(pumpstoesse_box.Maximum)
                    set_filechanged(True)
                End If
            Else
                Pumpstoesse = 4
                set_filechanged(True)
            End If
            pumpstoesse_box.Value = Pumpstoesse

            ' The distance settings for rain and cross default to 100 each when their keys are
            ' missing.
            If (WegRegen_Box.Enabled) Then
                If (WegRegen_Box.Minimum > WegRegen) Then
                    WegRegen = CInt(WegRegen_Box.Minimum)
                    set_filechanged(True)
                ElseIf (WegRegen_Box.Maximum < WegRegen) Then
                    WegRegen = CInt(WegRegen_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                WegRegen = 100
                set_filechanged(True)
            End If
            WegRegen_Box.Value = WegRegen

            If (WegCross_Box.Enabled) Then
                If (WegCross_Box.Minimum > WegCross) Then
                    WegCross = CInt(WegCross_Box.Minimum)
                    set_filechanged(True)
                ElseIf (WegCross_Box.Maximum < WegCross) Then
                    WegCross = CInt(WegCross_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                WegCross = 100
                set_filechanged(True)
            End If
            WegCross_Box.Value = WegCross

            ' The pump-count settings default to 1 for normal and rain, and to 8 for cross.
            If (PumpNormal_Box.Enabled) Then
                If (PumpNormal_Box.Minimum > PumpNormal) Then
                    PumpNormal = CInt(PumpNormal_Box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpNormal_Box.Maximum < PumpNormal) Then
                    PumpNormal = CInt(PumpNormal_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpNormal = 1
                set_filechanged(True)
            End If
            PumpNormal_Box.Value = PumpNormal

            If (PumpCross_Box.Enabled) Then
                If (PumpCross_Box.Minimum > PumpCross) Then
                    PumpCross = CInt(PumpCross_Box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpCross_Box.Maximum < PumpCross) Then
                    PumpCross = CInt(PumpCross_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpCross = 8
                set_filechanged(True)
            End If
            PumpCross_Box.Value = PumpCross

            If (PumpRegen_Box.Enabled) Then
                If (PumpRegen_Box.Minimum > PumpRegen) Then
                    PumpRegen = CInt(PumpRegen_Box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpRegen_Box.Maximum < PumpRegen) Then
                    PumpRegen = CInt(PumpRegen_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpRegen = 1
                set_filechanged(True)
            End If
            PumpRegen_Box.Value = PumpRegen

            ' The on and off times for the test default to 50 each; the test, on and off settings
            ' further down default to 200.
            If (PumpOn_Test_Box.Enabled) Then
                If (PumpOn_Test_Box.Minimum > PumpOnTest) Then
                    PumpOnTest = CInt(PumpOn_Test_Box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpOn_Test_Box.Maximum < PumpOnTest) Then
                    PumpOnTest = CInt(PumpOn_Test_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpOnTest = 50
                set_filechanged(True)
            End If
            PumpOn_Test_Box.Value = PumpOnTest

            If (PumpOff_Test_Box.Enabled) Then
                If (PumpOff_Test_Box.Minimum > PumpOffTest) Then
                    PumpOffTest = CInt(PumpOff_Test_Box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpOff_Test_Box.Maximum < PumpOffTest) Then
                    PumpOffTest = CInt(PumpOff_Test_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpOffTest = 50
                set_filechanged(True)
            End If
            PumpOff_Test_Box.Value = PumpOffTest

            If (PumpTest_box.Enabled) Then
                If (PumpTest_box.Minimum > PumpTest) Then
                    PumpTest = CInt(PumpTest_box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpTest_box.Maximum < PumpTest) Then
                    PumpTest = CInt(PumpTest_box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpTest = 200
                set_filechanged(True)
            End If
            PumpTest_box.Value = PumpTest

            If (PumpOn_Box.Enabled) Then
                If (PumpOn_Box.Minimum > PumpOn) Then
                    PumpOn = CInt(PumpOn_Box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpOn_Box.Maximum < PumpOn) Then
                    PumpOn = CInt(PumpOn_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpOn = 200
                set_filechanged(True)
            End If
            PumpOn_Box.Value = PumpOn

            If (PumpOff_Box.Enabled) Then
                If (PumpOff_Box.Minimum > PumpOff) Then
                    PumpOff = CInt(PumpOff_Box.Minimum)
                    set_filechanged(True)
                ElseIf (PumpOff_Box.Maximum < PumpOff) Then
                    PumpOff = CInt(PumpOff_Box.Maximum)
                    set_filechanged(True)
                End If
            Else
                PumpOff = 200
                set_filechanged(True)
            End If
            PumpOff_Box.Value = PumpOff

            ' The rain delay defaults to 2 and the reed delay to 15; the automatic delay below
            ' defaults to 1.
            If (RegenDelay_box.Enabled) Then
                If (RegenDelay_box.Minimum > RegenDelay) Then
                    RegenDelay = CInt(RegenDelay_box.Minimum)
                    set_filechanged(True)
                ElseIf (RegenDelay_box.Maximum < RegenDelay) Then
                    RegenDelay = CInt(RegenDelay_box.Maximum)
                    set_filechanged(True)
                End If
            Else
                RegenDelay = 2
                set_filechanged(True)
            End If
            RegenDelay_box.Value = RegenDelay

            If (ReedDelay_box.Enabled) Then
                If (ReedDelay_box.Minimum > ReedDelay) Then
                    ReedDelay = CInt(ReedDelay_box.Minimum)
                    set_filechanged(True)
                ElseIf (ReedDelay_box.Maximum < ReedDelay) Then
                    ReedDelay = CInt(ReedDelay_box.Maximum)
                    set_filechanged(True)
                End If
            Else
                ReedDelay = 15
                set_filechanged(True)
            End If
            ReedDelay_box.Value = ReedDelay

            If (Delay_automatic_box.Enabled) Then
                If (Delay_automatic_box.Minimum > Delay_automatic) Then
                    Delay_automatic = CInt(Delay_automatic_box.Minimum)
                    set_filechanged(True)
                ElseIf (Delay_automatic_box.Maximum < Delay_automatic) Then
                    Delay_automatic = CInt(Delay_automatic_box.Maximum)
                    set_filechanged(True)
                End If
            Else
                Delay_automatic = 1
                set_filechanged(True)
            End If
            Delay_automatic_box.Value = Delay_automatic


            ' The check boxes are set from the flags only after all numeric limits are settled. A
            ' flag whose key was missing is still False from the reset above.
            Speedprogression.Checked = Enable_SpeedProgression
            Blink_NotLauf.Checked = Enable_BlinkNotlauf
            Notlauf_Dynamisch.Checked = Enable_Notlauf_Dynamisch
            ' This overrides the Enabled state set by the read result: the fixed interval box is
            ' editable exactly when dynamic emergency mode is off.
            NotIntervall_box.Enabled = Not Enable_Notlauf_Dynamisch
            Notlauf.Checked = Enable_Notlauf
            ' The handler is called directly, with Button2 as sender and no event arguments.
            ' Assigning Checked raises no change event when the value is already the same, so this
            ' makes whatever the handler updates follow the loaded flag.
            Notlauf_CheckedChanged(Button2, Nothing)

            ExtraOelen.Checked = Enable_ExtraOelen
            ' The extra-oiling handler is run directly for the same reason as the emergency-mode
            ' handler above.
            ExtraOelen_CheckedChanged(Button2, Nothing)
            LED_Test.Checked = Enable_LED_Test
            AddRain.Checked = Add_Rain
            CrossSofortPumpen.Checked = Cross_SofortPumpen

            ' Automatic is checked first, so a True Force_ReedDelay_On or Force_ReedDelay_Off
            ' applied right after is the last state set.
            Reed_Delay_automatic.Checked = True
            Reed_Delay_On.Checked = Force_ReedDelay_On
            Reed_Delay_Off.Checked = Force_ReedDelay_Off


            BlinkRain_for_Cross.Checked = Enable_BlinkRain_for_Cross
            Blink_2sek_Cross.Checked = Enable_Blink2sek_CrossLED
            Blink_15sek_Cross.Checked = Enable_Blink15sek_CrossLED
            Blink_2sek_Regen.Checked = Enable_Blink2sek_extRegenLED
            Blink_15sek_Regen.Checked = Enable_Blink15sek_extRegenLED
            checkBox_CrossTaster.Checked = CrossTaster
            ' The progression grid is filled only now, after the limits it may depend on and the
            ' speed-progression flag have been set.
            fill_progressiontable()

            ' The whole file is read once more as text into Inhalt, using the system's default
            ' ANSI code page. The reader is closed right after the read.
            Dim MyReader As New StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.Default)
            Inhalt = MyReader.ReadToEnd()
            MyReader.Close()
        End If

        ' This turns the parked cancel back into the loaded state, so a cancelled reload leaves
        ' the previously loaded configuration active.
        If fileopened = 3 Then
            fileopened = 1
        End If
    End Sub

End Class
