Imports System.IO

Public Class KonfigurationTest

    ' As the user types into a cell of the grid and presses Enter.
    Private Shared Sub Eingeben(ByVal tabelle As DataGridView, ByVal zeile As Integer, ByVal spalte As Integer, ByVal wert As String)
        ' Making the cell current and beginning the edit creates the editing control, whose text
        ' then stands for what the user types.
        tabelle.CurrentCell = tabelle.Rows(zeile).Cells(spalte)
        tabelle.BeginEdit(True)
        tabelle.EditingControl.Text = wert
        ' ProcessEnterKey is not public, so it is called by reflection; it commits the edit as the
        ' Enter key does.
        GetType(DataGridView).GetMethod("ProcessEnterKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tabelle, {Keys.Enter})
    End Sub

    <Fact>
    Public Sub LoadFillsEveryTab()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            ' A fresh sample must load without a message, and the title names the file without the
            ' "(geändert)" mark.
            bediener.Laden(bediener.Beispiel("oeler.asm"))

            Assert.Empty(bediener.Meldungen)
            Assert.Equal("ZendaTia Setup Tool: oeler.asm", form.Text)
            ' Assert.Equal compares these arrays element by element, so each expected value must
            ' stay in the same position as the control it belongs to.
            Assert.Equal({1D, 333D, 1.98D, 3D, 15D, 1D},
                         {form.tacho.Value, form.Intervall_Box.Value, form.radumfang.Value, form.Offset_box.Value, form.ReedDelay_box.Value, form.Delay_automatic_box.Value})
            Assert.Equal({5D, 1D, 4D, 10D, 2D, 0.75D, 8D, 100D, 1D, 66D, 5D, 2D, 50D, 50D, 50D, 200D, 200D},
                         {form.rstrecke_box.Value, form.tstrecke_box.Value, form.pumpstoesse_box.Value, form.NoSignal_box.Value, form.NotIntervall_box.Value,
                          form.sleep_box.Value, form.PumpCross_Box.Value, form.WegCross_Box.Value, form.PumpNormal_Box.Value, form.WegRegen_Box.Value,
                          form.RegenDelay_box.Value, form.PumpRegen_Box.Value, form.PumpTest_box.Value, form.PumpOn_Test_Box.Value, form.PumpOff_Test_Box.Value,
                          form.PumpOn_Box.Value, form.PumpOff_Box.Value})
            Assert.Equal({True, True, False, True, False, True, False, True, False, True, False, False, True, False, True, False, False},
                         {form.ExtraOelen.Checked, form.AddRain.Checked, form.CrossSofortPumpen.Checked, form.Speedprogression.Checked,
                          form.Blink_NotLauf.Checked, form.Notlauf.Checked, form.Notlauf_Dynamisch.Checked, form.LED_Test.Checked,
                          form.BlinkRain_for_Cross.Checked, form.Blink_2sek_Regen.Checked, form.Blink_15sek_Regen.Checked, form.Blink_2sek_Cross.Checked,
                          form.Blink_15sek_Cross.Checked, form.checkBox_CrossTaster.Checked, form.Reed_Delay_automatic.Checked,
                          form.Reed_Delay_On.Checked, form.Reed_Delay_Off.Checked})
            ' The sample's three table rows, each shown as speed/percent.
            Assert.Equal("60/90 120/80 150/70", bediener.Tabelle())
        End Using
    End Sub

    <Fact>
    Public Sub LoadClampsOutOfRangeValuesAndReportsMissingOnes()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            ' Sleep 12 stays below the loaded NoSignal of 15, not the 10 shown before.
            bediener.Laden(bediener.Beispiel("zu_gross.asm", ".equ PumpOn=200", ".equ PumpOn=300", ".equ NoSignal=40", ".equ NoSignal=60", ".equ SleepMode=3", ".equ SleepMode=48"))
            Assert.Empty(bediener.Meldungen)
            ' PumpOn 300 is clamped to 255 and NoSignal 60 to 15, all without a message.
            Assert.Equal({255D, 15D, 12D}, {form.PumpOn_Box.Value, form.NoSignal_box.Value, form.sleep_box.Value})
            ' Clamping counts as a change, so the title gets the mark without any edit.
            Assert.Equal("ZendaTia Setup Tool: zu_gross.asm (geändert)", form.Text)

            ' The replaced text includes the line end, so the PumpCross line is removed entirely.
            bediener.Laden(bediener.Beispiel("ohne.asm", ".equ PumpCross=8" & vbCrLf, ""))
            ' The message names the missing variable; the load goes on and disables only that
            ' variable's box.
            Assert.Equal({"Variable ""PumpCross"" nicht gefunden," & Chr(13) & "falsche Datei?"}, bediener.Meldungen)
            Assert.False(form.PumpCross_Box.Enabled)
            Assert.True(form.WegCross_Box.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EditRecomputesTheLinkedValues()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            bediener.Laden(bediener.Beispiel("oeler.asm"))

            ' Hex switch 1 is Intervall * (OffSet + 1): 333 * 9 to the ten, or exact 1.98 * 168 * 9.
            Assert.Equal(3000D, form.Hex_schalter.Rows(1).Cells(1).Value)
            ' With exact values shown, the cell is no longer rounded: 1.98 * 168 * 9 = 2993.76.
            form.show_correct_values.Checked = True
            Assert.Equal(2993.76D, form.Hex_schalter.Rows(1).Cells(1).Value)
            form.show_correct_values.Checked = False

            ' Changing Intervall recomputes the linked values: OffSet becomes 7 and Rad becomes
            ' 202, so switch 1 is 400 * (7 + 1) = 3200 and switch 2 is one Intervall more, 3600.
            form.Intervall_Box.Value = 400
            Assert.Contains("OffSet: 7" & Chr(13), form.label_debug.Text)
            Assert.Contains("Radkonstante :202" & Chr(13), form.label_debug.Text)
            Assert.Equal(3200D, form.Hex_schalter.Rows(1).Cells(1).Value)
            Assert.Equal(3600D, form.Hex_schalter.Rows(2).Cells(1).Value)
            Assert.EndsWith("(geändert)", form.Text)

            ' The circumference is calculated on this tab: 180/55 on a 17 inch rim is 17 * 25.4 +
            ' 2 * 180 * 0.55 = 629.8 mm across, and times pi that is about 1.98 m.
            form.TabControl1.SelectedTab = form.Radumfang_Tachoimpulse
            form.radumfang.Value = 2.5D
            form.Reifenbreite.Value = 180
            form.Querschnitt.Value = 55
            form.Felgendurchmesser.Value = 17
            form.berechne_radumfang.PerformClick()
            Assert.Equal(1.98D, form.radumfang.Value)

            ' Intervall 400 puts the least circumference at 400 / 255 + 0.01; a 15 inch rim with 80/35 gives 1.37.
            bediener.Laden(bediener.Beispiel("gross.asm", ".equ Intervall=333", ".equ Intervall=400", ".equ Rad=168", ".equ Rad=202"))
            form.Reifenbreite.Value = 80
            form.Querschnitt.Value = 35
            form.Felgendurchmesser.Value = 15
            form.berechne_radumfang.PerformClick()
            ' The calculated 1.37 is below the least allowed value, so it is raised to 400 / 255 +
            ' 0.01 = 1.5786, shown as 1.58.
            Assert.Equal(1.58D, form.radumfang.Value)
        End Using
    End Sub

    <Fact>
    Public Sub TableEditsAreCappedSortedAndSaved()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            bediener.Laden(bediener.Beispiel("oeler.asm"))
            form.TabControl1.SelectedTab = form.Geschwindigkeitsprogression

            ' The percentage is capped at 252 / Rad * 100, with Rad 168 at 150.
            Eingeben(form.ProgressionTable, 2, 0, "160")
            ' Row 3 is the grid's new row, so typing a speed adds a fourth row; its percentage of
            ' 300 lies above the cap.
            Eingeben(form.ProgressionTable, 3, 0, "30")
            Eingeben(form.ProgressionTable, 3, 1, "300")
            ' After Button2 the rows are ordered by speed: the added row, capped at 30/150, comes
            ' first, and row 2 now reads 160/70.
            form.Button2.PerformClick()
            Assert.Equal("30/150 60/90 120/80 160/70", bediener.Tabelle())

            ' Removing row 1 (60/90) directly from the grid must still reach the file, where the
            ' block between the two labels gets one .db line per remaining row.
            form.ProgressionTable.Rows.RemoveAt(1)
            Dim ziel = bediener.Datei("neu.asm")
            bediener.Klick(form.KonfigurationSpeichernToolStripMenuItem, ziel)
            Assert.Contains("speedprogression:" & vbCrLf & ".db 30, 150" & vbCrLf & ".db 120, 80" & vbCrLf & ".db 160, 70" & vbCrLf & "end_speedprogression:",
                            File.ReadAllText(ziel))
        End Using
    End Sub

    <Fact>
    Public Sub OptionsSwitchTheirBoxesAndQuarterUnitsSnap()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            bediener.Laden(bediener.Beispiel("oeler.asm"))

            ' Checking Notlauf_Dynamisch disables NotIntervall_box and marks the title changed;
            ' unchecking Notlauf disables NoSignal_box and Notlauf_Dynamisch and lifts sleep_box's
            ' maximum to 30.
            form.Notlauf_Dynamisch.Checked = True
            Assert.False(form.NotIntervall_box.Enabled)
            Assert.EndsWith("(geändert)", form.Text)
            form.Notlauf.Checked = False
            Assert.False(form.NoSignal_box.Enabled)
            Assert.False(form.Notlauf_Dynamisch.Enabled)
            Assert.Equal(30D, form.sleep_box.Maximum)
            ' Rechecking Notlauf brings the maximum back to 9, one below the sample's NoSignal of
            ' 10; NotIntervall_box stays disabled because Notlauf_Dynamisch is still checked.
            form.Notlauf.Checked = True
            Assert.Equal(9D, form.sleep_box.Maximum)
            Assert.False(form.NotIntervall_box.Enabled)

            form.ExtraOelen.Checked = False
            Assert.False(form.rstrecke_box.Enabled Or form.tstrecke_box.Enabled Or form.pumpstoesse_box.Enabled)
            form.Reed_Delay_Off.Checked = True
            Assert.False(form.ReedDelay_box.Enabled)
            Assert.False(form.Delay_automatic_box.Enabled)

            ' NoSignal_box snaps to quarter steps, so 2.6 becomes 2.5, and sleep_box's maximum
            ' follows at one below it, 1.5.
            form.NoSignal_box.Value = 2.6D
            Assert.Equal(2.5D, form.NoSignal_box.Value)
            Assert.Equal(1.5D, form.sleep_box.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheChangesAndTheTableBackIntoTheSource()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            ' The source path is kept so that the saved file can be compared with it.
            Dim quelle = bediener.Beispiel("oeler.asm")
            bediener.Laden(quelle)
            form.PumpCross_Box.Value = 12
            Assert.Equal("ZendaTia Setup Tool: oeler.asm (geändert)", form.Text)

            Dim ziel = bediener.Datei("neu.asm")
            ' Saving under a new name removes the mark, and the title names the new file.
            bediener.Klick(form.KonfigurationSpeichernToolStripMenuItem, ziel)
            Assert.Equal("ZendaTia Setup Tool: neu.asm", form.Text)
            ' Byte for byte the source, in its own code page and line ends, with only the change.
            Assert.Equal(System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(quelle)).Replace("PumpCross=8", "PumpCross=12"),
                         System.Text.Encoding.GetEncoding(1252).GetString(File.ReadAllBytes(ziel)))
            ' The first byte is ";" itself, so no byte order mark was written in front of the
            ' text.
            Assert.Equal(&H3B, File.ReadAllBytes(ziel)(0))

            ' Reloading the saved file gives back the change, keeps the table, and sets no mark.
            bediener.Laden(ziel)
            Assert.Equal(12D, form.PumpCross_Box.Value)
            Assert.Equal("60/90 120/80 150/70", bediener.Tabelle())
            Assert.Equal("ZendaTia Setup Tool: neu.asm", form.Text)
        End Using
    End Sub

End Class
