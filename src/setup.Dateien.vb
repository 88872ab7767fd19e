Imports System.IO
Imports System.Text
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    'Variablen für aktuelle Parameter einfügen

    Private Sub fill_progressiontable()
        Dim i As Integer

        'progression-table
        ProgressionTable.Enabled = Enable_SpeedProgression
        ' speed(1,0) is reused as the row counter from 1 up to the count in speed(0,0); grid row
        ' r-1 shows entry r, because index 0 of speed holds the count and cursor.
        speed(1, 0) = 0
        ' cleared stays True while rows are cleared and added, so CellLeave and CellEndEdit, which
        ' check it, do not copy half-built rows back into speed.
        cleared = True
        ProgressionTable.Rows.Clear()
        Do While speed(1, 0) < speed(0, 0)
            speed(1, 0) = speed(1, 0) + 1
            ProgressionTable.Rows.Add()
            ProgressionTable.Rows(speed(1, 0) - 1).Cells(0).Value = speed(0, speed(1, 0))
            ' The second value is capped at Math.Round(252 / Rad * 100), which is 126 for Rad =
            ' 200; a capped entry marks the configuration changed because speed no longer matches
            ' the file.
            If speed(1, speed(1, 0)) > Math.Round(252 / Rad * 100) Then 'max. 2.5 weg in m
                speed(1, speed(1, 0)) = Math.Round(252 / Rad * 100)
                set_filechanged(True)
            End If
            ProgressionTable.Rows(speed(1, 0) - 1).Cells(1).Value = speed(1, speed(1, 0))
        Loop
        cleared = False

        'Hex-Schalter
        For i = 1 To 15
            ' Rows 1 to 15 get a value rounded to tens: with Intervall = 37, OffSet = 0 and i = 1
            ' this is Math.Round(3.7) * 10 = 40. Row 0 is not written here.
            Hex_schalter.Rows(i).Cells(1).Value = Math.Round(Intervall * (OffSet + i) / 10) * 10
            ' When show_correct_values is checked, the rounded value is replaced by the unrounded
            ' product of radumfang, Rad and the row's step number.
            If show_correct_values.Checked Then
                Hex_schalter.Rows(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Patches every stored parameter into Inhalt and rewrites the progression block, and only then
    ''' asks for a target file. If the dialog is cancelled, Inhalt already holds the new values but
    ''' filechanged stays True, and HexDateiErstellenToolStripMenuItem_Click then refuses to build.
    ''' </summary>
    Private Sub KonfigurationSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KonfigurationSpeichernToolStripMenuItem.Click
        Dim speichern As StreamWriter
        ' Moving focus away from the control being edited lets its leave handlers, such as the
        ' progression grid's, store pending edits in speed before anything is written.
        LinkLabel1.Focus()
        If fileopened = 1 Then ' it is only possible to save if a configfile was already opened
            Button2_Click(Button2, Nothing) 'hex-table
            ' Each updatevalue call changes only the first line that starts with the label,
            ' replacing the digits after it; a label absent from Inhalt is skipped without notice.
            updatevalue(".equ delay_automatic=", Delay_automatic) 'value
            updatevalue(".equ intervall=", Intervall) 'value
            updatevalue(".equ rad=", Rad) 'value
            updatevalue(".equ tachopulse=", Tachopulse) 'value
            updatevalue(".equ hex_offset=", OffSet) 'value
            updatevalue(".equ rstrecke=", RStrecke) 'value
            updatevalue(".equ tstrecke=", TStrecke) 'value
            updatevalue(".equ pumpstoesse=", Pumpstoesse) 'value
            updatevalue(".equ nosignal=", NoSignal) 'value
            updatevalue(".equ notintervall=", NotIntervall) 'value
            updatevalue(".equ sleepmode=", sleep) 'value
            updatevalue(".equ pumpcross=", PumpCross) 'value
            updatevalue(".equ wegcross=", WegCross) 'value
            updatevalue(".equ pumpnormal=", PumpNormal) 'value
            updatevalue(".equ wegregen=", WegRegen) 'value
            updatevalue(".equ regendelay=", RegenDelay) 'value
            updatevalue(".equ PumpRegen=", PumpRegen) 'value
            updatevalue(".equ pumptest=", PumpTest) 'value
            updatevalue(".equ pumpontest=", PumpOnTest) 'value
            updatevalue(".equ pumpofftest=", PumpOffTest) 'value
            updatevalue(".equ pumpon=", PumpOn) 'value
            updatevalue(".equ pumpoff=", PumpOff) 'value
            ' Booleans are written as Convert.ToInt32 gives them, True as 1 and False as 0, inside
            ' the parentheses after the #define name.
            updatevalue("#define force_reeddelay_on(", Convert.ToInt32(Force_ReedDelay_On)) 'value
            updatevalue("#define force_reeddelay_off(", Convert.ToInt32(Force_ReedDelay_Off)) 'value
            updatevalue("#define enable_extraoelen(", Convert.ToInt32(Enable_ExtraOelen)) 'value
            updatevalue("#define add_rain(", Convert.ToInt32(Add_Rain)) 'value
            updatevalue("#define cross_sofortpumpen(", Convert.ToInt32(Cross_SofortPumpen)) 'value
            updatevalue("#define enable_speedprogression(", Convert.ToInt32(Enable_SpeedProgression)) 'value
            updatevalue("#define enable_blinknotlauf(", Convert.ToInt32(Enable_BlinkNotlauf)) 'value
            updatevalue("#define enable_notlauf(", Convert.ToInt32(Enable_Notlauf)) 'value
            updatevalue("#define enable_notlauf_dynamisch(", Convert.ToInt32(Enable_Notlauf_Dynamisch)) 'value
            updatevalue("#define enable_led_test(", Convert.ToInt32(Enable_LED_Test)) 'value
            updatevalue("#define enable_blinkrain_for_cross(", Convert.ToInt32(Enable_BlinkRain_for_Cross)) 'value
            updatevalue("#define enable_blink2sek_extregenled(", Convert.ToInt32(Enable_Blink2sek_extRegenLED)) 'value
            updatevalue("#define enable_blink15sek_extregenled(", Convert.ToInt32(Enable_Blink15sek_extRegenLED)) 'value
            updatevalue("#define enable_blink2sek_crossled(", Convert.ToInt32(Enable_Blink2sek_CrossLED)) 'value
            updatevalue("#define enable_blink15sek_crossled(", Convert.ToInt32(Enable_Blink15sek_CrossLED)) 'value
            updatevalue("#define CrossMode_Taster(", Convert.ToInt32(CrossTaster))
            ' The .db rows are rewritten after the scalar values, working on the same Inhalt
            ' string.
            schreibe_speedprogression()

            ' save the config File, then get correct name of it
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The file is overwritten, not appended, using Encoding.Default, the same encoding
                ' lies_variable and lies_speedprogression read with.
                speichern = New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
                ' Copying the path to OpenFileDialog1 makes later steps, such as the hex build,
                ' use the newly saved file.
                OpenFileDialog1.FileName = SaveFileDialog1.FileName
                speichern.Write(Inhalt)
                speichern.Close()

                ' config_name gets only the file name, without its folder.
                config_name = New FileInfo(SaveFileDialog1.FileName).Name
                set_filechanged(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the first line of Inhalt that starts with line, as judged by find_position, and
    ''' replaces the decimal digits after it with value, skipping spaces or tabs first. Lines are
    ''' cut at CR and the next character is skipped as LF, so CRLF line ends are assumed and a last
    ''' line with no CR is never checked. Example: for ".equ rad=  200" find_position gives 8, the
    ''' two blanks are skipped, 200 is removed and value is inserted.
    ''' </summary>
    Private Sub updatevalue(ByVal line As String, ByVal value As Integer)

        Dim i, z As Integer
        Dim ZeilenStart As Integer
        ZeilenStart = 0
        i = 0
        z = 0
        Do While i < Len(Inhalt) And z = 0

            If Inhalt.Chars(i) = Chr(13) Then
                z = find_position(Inhalt.Substring(ZeilenStart, i - ZeilenStart), line)
                i = i + 1
                If z = 0 Then
                    ' ZeilenStart moves past the LF to the next line's first character; when z > 0
                    ' it stays on the matching line, so ZeilenStart + z + 1 is the character after
                    ' the label.
                    ZeilenStart = i + 1
                End If
            End If
            If z > 0 Then
                ' ZeilenStart, not i, is advanced to skip blanks, because once z > 0 the position
                ' ZeilenStart + z + 1 is what walks forward.
                Do While Inhalt.Substring(ZeilenStart + z + 1, 1) = " " Or Inhalt.Substring(ZeilenStart + z + 1, 1) = Chr(9)
                    ZeilenStart = ZeilenStart + 1
                Loop
                ' Only characters with codes 48 to 57, the digits 0 to 9, are removed, so anything
                ' else after the blanks stays in place.
                Do While Asc(Inhalt.Substring(ZeilenStart + z + 1, 1)) > 47 And Asc(Inhalt.Substring(ZeilenStart + z + 1, 1)) < 58
                    Inhalt = Inhalt.Remove(ZeilenStart + z + 1, 1)
                Loop
                Inhalt = Inhalt.Insert(ZeilenStart + z + 1, value.ToString) 'value
            End If
            i = i + 1
        Loop
    End Sub

    ''' <summary>
    ''' Returns True and sets value from the first line of filename that starts with text; otherwise
    ''' it returns False and leaves value as passed. Mid is 1-based and find_position gives the
    ''' 0-based index of the label's last character, so ZeilenStart + 2 is the first character after
    ''' the label. Val skips leading blanks and stops at the first character that is not part of a
    ''' number, so "#define add_rain(1)" read with "#define add_rain(" yields 1.
    ''' </summary>
    Private Function lies_variable(ByVal filename As String, ByVal text As String, ByRef value As Integer) As Boolean

        Dim File As StreamReader
        Dim Zeile As String
        Dim ZeilenStart As Integer
        File = New StreamReader(filename, System.Text.Encoding.Default)
        Zeile = File.ReadLine
        Do While Not Zeile Is Nothing
            ZeilenStart = find_position(Zeile, text)
            If ZeilenStart <> 0 Then
                value = Val(Mid(Zeile, ZeilenStart + 2))
                File.Close()
                Return True
            End If
            Zeile = File.ReadLine
        Loop
        File.Close()
        Return False
    End Function

    ''' <summary>
    ''' Matching is case-insensitive, and a blank in text matches a space or a tab. Extra blanks in
    ''' zeile are allowed after a blank in text and just before the last character of text, and
    ''' leading blanks of zeile are skipped. Example: zeile ".equ  rad = 5" with text ".equ rad="
    ''' returns 10, the index of '='. A miss in a non-empty line falls through to the function's
    ''' default result of 0.
    ''' </summary>
    Private Function find_position(ByVal zeile As String, ByVal text As String) As Integer
        ' if text is found at the beginning of the line, it returns the position of its last character in the line, else it returns 0

        Dim i, j As Integer
        Dim gefunden As Boolean

        i = 0   ' position of the checked characters in zeile
        j = 0   ' position of the checked characters in text

        gefunden = False
        If zeile <> "" Then
            ' Leading blanks are skipped only while two characters remain after i, so a line of
            ' only blanks stops near its end.
            Do While (zeile.Chars(i) = " " Or zeile.Chars(i) = Chr(9)) And i + 2 < Len(zeile)
                i = i + 1
            Loop
            If zeile.Chars(i).ToString.ToLower = text.Chars(j).ToString.ToLower Then gefunden = True
            Do While gefunden And j < Len(text) - 1
                ' The match fails when no character follows i, meaning the line is shorter than
                ' the text.
                If i + 2 > Len(zeile) Then
                    gefunden = False
                Else
                    If zeile.Chars(i + 1).ToString.ToLower = text.Chars(j + 1).ToString.ToLower Then
                        i = i + 1
                        j = j + 1
                    Else
                        If (zeile.Chars(i + 1) = " " Or zeile.Chars(i + 1) = Chr(9)) And (text.Chars(j + 1) = " " Or text.Chars(j + 1) = Chr(9)) Then
                            i = i + 1
                            j = j + 1
                        Else
                            ' A blank in zeile after a blank already matched in text is absorbed
                            ' without advancing j, so several blanks or tabs match one blank.
                            If (zeile.Chars(i + 1) = " " Or zeile.Chars(i + 1) = Chr(9)) And (text.Chars(j) = " " Or text.Chars(j) = Chr(9)) Then
                                i = i + 1
                            Else
                                ' A blank is also allowed just before the last character of text,
                                ' so ".equ rad =" matches ".equ rad=".
                                If (zeile.Chars(i + 1) = " " Or zeile.Chars(i + 1) = Chr(9)) And j = Len(text) - 2 Then
                                    i = i + 1
                                Else
                                    gefunden = False
                                End If
                            End If
                        End If
                    End If
                End If
            Loop
            If gefunden Then Return i
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Reads the .db rows between a line starting with speedprogression: and one starting with
    ''' end_speedprogression into speed: the first number goes to speed(0,n) and the number after
    ''' the comma to speed(1,n). It returns True only when the end label is reached; if the file
    ''' ends first, the rows read so far stay in speed. A line starting with end_speedprogression
    ''' does not match speedprogression:, because matching begins at the first non-blank character.
    ''' </summary>
    Private Function lies_speedprogression(ByVal filename As String) As Boolean

        Dim File As StreamReader
        Dim Line As String
        Dim i As Integer
        File = New StreamReader(filename, System.Text.Encoding.Default)
        Line = File.ReadLine
        speed(0, 0) = 0
        speed(1, 0) = 0
        ' i starts at its default 0. Once the label line is found, Line already holds the next
        ' line, so the label line itself is never parsed as a row.
        Do While Not (Line Is Nothing Or i > 0)
            i = find_position(Line, "speedprogression:")
            Line = File.ReadLine
        Loop
        Do While Not Line Is Nothing
            If find_position(Line, "end_speedprogression") <> 0 Then
                File.Close()
                Return True
            End If

            i = find_position(Line, ".db")
            If i > 0 Then
                ' ReDim Preserve may grow only the last dimension, which is the entry index here;
                ' speed(0,0) then becomes the new count.
                ReDim Preserve speed(1, speed(0, 0) + 1)
                speed(0, 0) = speed(0, 0) + 1
                speed(0, speed(0, 0)) = Val(Mid(Line, i + 2))
                ' speed(1,0) is borrowed to keep the position of .db while i is reused for the
                ' comma search.
                speed(1, 0) = i
                ' Example: ".db 40, 120" gives i = 2 and a first value of 40. Searching " 40, 120"
                ' for "40," returns 3, and the text starting two characters later gives 120.
                i = find_position(Mid(Line, i + 2), speed(0, speed(0, 0)).ToString + ",") 'find the end Poition of the first number (the divider)
                speed(1, speed(0, 0)) = Val(Mid(Mid(Line, speed(1, 0) + 2), i + 2))

            End If
            Line = File.ReadLine
        Loop
        File.Close()
        Return False
    End Function

    ''' <summary>
    ''' Rewrites the progression block in Inhalt from speed. It deletes each line starting with .db
    ''' between the speedprogression: label and the end_speedprogression label, then inserts one
    ''' ".db first, second" line per entry in front of the end label. If speedprogression: is not
    ''' found, the search runs to the end of Inhalt and the new lines are appended there.
    ''' </summary>
    Private Sub schreibe_speedprogression()
        Dim found As Integer
        Dim i As Integer
        Dim ZeilenStart As Integer

        '----------------remove existing prog --------------------------------
        ZeilenStart = 0
        i = 0
        found = 0
        Do While i < Len(Inhalt) And found = 0
            If Inhalt.Chars(i) = Chr(13) Then
                found = find_position(Inhalt.Substring(ZeilenStart, i - ZeilenStart), "speedprogression:")
                i = i + 1
                If found = 0 Then
                    ZeilenStart = i + 1
                End If
            End If
            i = i + 1
        Loop

        found = 0
        ' Once the label line is found, i already points at the first character of the following
        ' line, so the search for rows starts there.
        ZeilenStart = i
        Do While i < Len(Inhalt) And found = 0
            If Inhalt.Chars(i) = Chr(13) Then
                found = find_position(Inhalt.Substring(ZeilenStart, i - ZeilenStart), ".db")
                If found <> 0 Then
                    ' The removal includes the CR and LF, and i returns to ZeilenStart, so
                    ' scanning continues in the next line, which now begins at ZeilenStart.
                    Inhalt = Inhalt.Remove(ZeilenStart, i - ZeilenStart + 2)
                    i = ZeilenStart
                End If
                i = i + 1
                If found = 0 Then
                    ZeilenStart = i + 1
                End If
            End If
            ' The partial line is re-checked on every character, so the loop stops as soon as the
            ' label's name has been read, before its colon, with ZeilenStart at the start of that
            ' label's line.
            If i > ZeilenStart Then ' to avoid error-mesage substring > String Size
                found = find_position(Inhalt.Substring(ZeilenStart, i - ZeilenStart), "end_speedprogression")
            Else
                found = 0
            End If
            i = i + 1
        Loop
        '----------------remove existing prog end--------------------------------

        '----------------write new prog-------------------------------- 
        speed(1, 0) = speed(0, 0)
        ' Entries are inserted from last to first at the same position, so each lands in front of
        ' the previous one and the result is ascending. With two entries, row 2 is inserted first,
        ' then row 1 before it.
        Do While speed(1, 0) >= 1
            Inhalt = Inhalt.Insert(ZeilenStart, ".db " & speed(0, speed(1, 0)).ToString & ", " & speed(1, speed(1, 0)).ToString & vbCrLf)
            speed(1, 0) = speed(1, 0) - 1
        Loop
        '----------------write new prog end--------------------------------
    End Sub

    Private Sub TaldeVelBeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaldeVelBeendenToolStripMenuItem.Click
        Close()
    End Sub

    '-----------------------------HexDatei Erstellen----------------------------
    Private Function HexDateiErstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) As String Handles HexDateiErstellenToolStripMenuItem.Click


        ' Assembles the opened configuration with avrasm2 and returns the file path cut back to
        ' its last dot ("conf." from "conf.asm"), or an empty string when nothing is built.
        ' Unsaved changes trigger the save handler first; if its dialog is cancelled, filechanged
        ' stays True and the build is refused.
        Dim bat As StreamWriter
        Dim filename As String

        LinkLabel1.Focus()
        filename = ""
        If fileopened = 1 Then ' it is only possible to save if a configfile was already opened
            If filechanged Then
                KonfigurationSpeichernToolStripMenuItem_Click(Button2, Nothing)
                filename = SaveFileDialog1.FileName
                OpenFileDialog1.FileName = filename
            Else
                filename = OpenFileDialog1.FileName
            End If
            If filechanged Then
                MessageBox.Show("Geänderte Konfiguration muß zuerst gespeichert werden")
                filename = ""
            Else
                bat = New StreamWriter(filename & ".bat")
                ' The batch runs avrasm2 from the folder in path on the quoted file, and pause
                ' keeps its console open until a key is pressed. Shell with Wait set to True
                ' blocks until the batch ends, so the batch can be deleted right afterwards.
                bat.WriteLine("""" & path & "\avrasm2"" -fI """ & filename & """")
                bat.WriteLine("pause")
                bat.Close()
                Shell(filename & ".bat", AppWinStyle.NormalFocus, True)
                My.Computer.FileSystem.DeleteFile(filename & ".bat")
                ' Characters are removed from the end until the last one is the dot, leaving the
                ' stem with its dot for callers to append extensions to.
                Do While filename.Chars(Len(filename) - 1) <> "."
                    filename = filename.Remove(Len(filename) - 1)
                Loop
                ' An .e2p file with the same stem is deleted if possible; errors such as a missing
                ' file are ignored.
                Try
                    My.Computer.FileSystem.DeleteFile(filename & "e2p")
                Catch
                End Try
            End If
        Else
            MessageBox.Show("noch keine Konfiguration geladen")
        End If
        Return filename
    End Function

    ''' <summary>
    ''' Flashes an attiny2313 with avrdude. With a configuration open, it first builds the hex file
    ''' through HexDateiErstellenToolStripMenuItem_Click and writes fuses and flash from it. Without
    ''' one, it asks for a hex file and also writes EEPROM from the .e2p file with the same stem. A
    ''' programmer must be set in avrdude_name, and -P is added only when avrdude_port is set.
    ''' </summary>
    Private Sub ZendaTiaProgrammierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZendaTiaProgrammierenToolStripMenuItem.Click
        Dim bat As StreamWriter
        Dim filename As String
        Dim oldfiletype As String

        LinkLabel1.Focus()
        If avrdude_name = "" Then
            MessageBox.Show("Programmieradapter auswählen")
        Else
            If fileopened = 1 Then ' it is only possible to save if a configfile was already opened
                filename = HexDateiErstellenToolStripMenuItem_Click(Button2, Nothing)

                If filename <> "" Then
                    ' The returned name already ends with a dot, so this loop leaves it as it is,
                    ' and stem & "bat" names the batch file.
                    Do While filename.Chars(Len(filename) - 1) <> "."
                        filename = filename.Remove(Len(filename) - 1)
                    Loop
                    bat = New StreamWriter(filename & "bat")
                    If avrdude_port = "" Then
                        ' -e erases the chip before the fuse bytes and the flash image are
                        ' written.
                        bat.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" & filename & "hex"":i")
                    Else
                        bat.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -P " & avrdude_port & " -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" & filename & "hex"":i")
                    End If
                    bat.WriteLine("pause")
                    bat.Close()
                    Shell(filename & "bat", AppWinStyle.NormalFocus, True)
                    My.Computer.FileSystem.DeleteFile(filename & "bat")
                End If
            Else
                ' The dialog's filter is switched to hex files for this choice and restored
                ' afterwards. The file name is cleared so the next configuration dialog does not
                ' start from the hex file.
                oldfiletype = OpenFileDialog1.Filter
                OpenFileDialog1.Filter = "ZendaTia-Firmware (*.hex)|*.hex|Alle Dateien|*.*"
                OpenFileDialog1.FileName = "*.hex"
                If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    filename = OpenFileDialog1.FileName

                    Do While filename.Chars(Len(filename) - 1) <> "."
                        filename = filename.Remove(Len(filename) - 1)
                    Loop
                    bat = New StreamWriter(filename & "bat")
                    If avrdude_port = "" Then
                        bat.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" & filename & "hex"":i")
                        ' A second avrdude run writes the EEPROM image without -e, so the flash
                        ' just written is kept.
                        bat.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -U eeprom:w:""" & filename & "e2p"":i")
                    Else
                        bat.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -P " & avrdude_port & " -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" & filename & "hex"":i")
                        bat.WriteLine("""" & path & "\avrdude.exe"" -p attiny2313 -c " & avrdude_name & " -P " & avrdude_port & " -U eeprom:w:""" & filename & "e2p"":i")
                    End If
                    bat.WriteLine("pause")
                    bat.Close()
                    Shell(filename & "bat", AppWinStyle.NormalFocus, True)
                    My.Computer.FileSystem.DeleteFile(filename & "bat")
                End If
                OpenFileDialog1.Filter = oldfiletype
                OpenFileDialog1.FileName = ""
            End If

        End If
    End Sub
    '---------------------------Ende: HexDatei Erstellen------------------------

    Private Sub Button1_click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Shows the filechanged flag as text.
        MessageBox.Show(filechanged)
    End Sub

    ''' <summary>
    ''' Like the other check-box handlers below, this marks the file changed only when the box
    ''' differs from the stored flag, so setting a box to the value just loaded does not count as an
    ''' edit.
    ''' </summary>
    Private Sub Speedprogression_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speedprogression.CheckedChanged
        If Enable_SpeedProgression <> Speedprogression.Checked Then set_filechanged(True)
        Enable_SpeedProgression = Speedprogression.Checked
        ProgressionTable.Enabled = Speedprogression.Checked
    End Sub

    Private Sub LED_Test_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LED_Test.CheckedChanged
        If Enable_LED_Test <> LED_Test.Checked Then set_filechanged(True)
        Enable_LED_Test = LED_Test.Checked
    End Sub

    Private Sub BlinkRain_for_Cross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlinkRain_for_Cross.CheckedChanged
        If Enable_BlinkRain_for_Cross <> BlinkRain_for_Cross.Checked Then set_filechanged(True)
        Enable_BlinkRain_for_Cross = BlinkRain_for_Cross.Checked
    End Sub

    Private Sub Blink_NotLauf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blink_NotLauf.CheckedChanged
        If Enable_BlinkNotlauf <> Blink_NotLauf.Checked Then set_filechanged(True)
        Enable_BlinkNotlauf = Blink_NotLauf.Checked
    End Sub

    Private Sub Notlauf_Dynamisch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notlauf_Dynamisch.CheckedChanged
        If Enable_Notlauf_Dynamisch <> Notlauf_Dynamisch.Checked Then set_filechanged(True)
        Enable_Notlauf_Dynamisch = Notlauf_Dynamisch.Checked
        ' NotIntervall_box can be edited only while the dynamic mode is off.
        NotIntervall_box.Enabled = Not (Enable_Notlauf_Dynamisch)
    End Sub

    Private Sub Blink_2sek_Regen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blink_2sek_Regen.CheckedChanged
        If Enable_Blink2sek_extRegenLED <> Blink_2sek_Regen.Checked Then set_filechanged(True)
        Enable_Blink2sek_extRegenLED = Blink_2sek_Regen.Checked
    End Sub

    Private Sub Blink_15sek_Regen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blink_15sek_Regen.CheckedChanged
        If Enable_Blink15sek_extRegenLED <> Blink_15sek_Regen.Checked Then set_filechanged(True)
        Enable_Blink15sek_extRegenLED = Blink_15sek_Regen.Checked
    End Sub

    Private Sub Blink_2sek_Cross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blink_2sek_Cross.CheckedChanged
        If Enable_Blink2sek_CrossLED <> Blink_2sek_Cross.Checked Then set_filechanged(True)
        Enable_Blink2sek_CrossLED = Blink_2sek_Cross.Checked
    End Sub

    Private Sub Blink_15sek_Cross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blink_15sek_Cross.CheckedChanged
        If Enable_Blink15sek_CrossLED <> Blink_15sek_Cross.Checked Then set_filechanged(True)
        Enable_Blink15sek_CrossLED = Blink_15sek_Cross.Checked
    End Sub

    Private Sub umfang_direkt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles umfang_direkt.CheckedChanged
        ' CheckState converts to Boolean: Unchecked gives False, and Checked or Indeterminate
        ' gives True.
        radumfang.Enabled = umfang_direkt.CheckState
    End Sub

    Private Sub berechne_radumfang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles berechne_radumfang.Click
        ' The rim value times 2.54 (inches to cm) is added to width / 10 * Querschnitt / 50, then
        ' multiplied by 3.14 and divided by 100. Example: 17, 180 and 55 give (43.18 + 19.8) *
        ' 3.14 / 100 = 1.977572, rounded to 1.98.
        umfang = Math.Round((Felgendurchmesser.Value * 2.54 + Reifenbreite.Value / 10 * Querschnitt.Value / 50) * 3.14 / 100, 2)
        If umfang < radumfang.Minimum Then umfang = radumfang.Minimum
        umfang = umfang + 1
        ' Adding 1 and then assigning umfang - 1 shows the clamped value rounded to two places,
        ' while umfang itself stays one above it.
        radumfang.Value = Math.Round(umfang - 1, 2)
    End Sub

    Private Sub ProgressionTable_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProgressionTable.CellEnter
        ' The address is kept because CellLeave and CellEndEdit index speed through cell, not
        ' through their event arguments.
        cell = ProgressionTable.CurrentCellAddress
    End Sub

    Private Sub ProgressionTable_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProgressionTable.CellEndEdit
        ' Shows the value held in speed, so the parsed or capped number replaces the typed text.
        ' Mono raises CellEndEdit before CellLeave, so the typed text is read into speed here first.
        ' In Mono's new-row line the typed text reaches the cell only after this event, and is left there.
        If Not cleared AndAlso Not ProgressionTable.Rows(cell.Y).IsNewRow Then
            ProgressionTable_CellLeave(sender, e)
            ProgressionTable.Rows(cell.Y).Cells(cell.X).Value = speed(cell.X, cell.Y + 1)
        End If
    End Sub

    Private Sub ProgressionTable_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProgressionTable.CellLeave
        If Not cleared Then
            ' speed is sized to the grid's RowCount, which includes the new-row line, so a blank
            ' trailing entry can appear; ProgressionTable_Leave drops it when its first value is
            ' 0. Grid row r maps to speed entry r + 1.
            ReDim Preserve speed(1, ProgressionTable.RowCount)
            speed(0, 0) = ProgressionTable.RowCount
            ' EditedFormattedValue is the text as currently edited, and Val turns text that is not
            ' numeric into 0.
            If speed(cell.X, cell.Y + 1) <> Val(ProgressionTable.Rows(cell.Y).Cells(cell.X).EditedFormattedValue) Then
                set_filechanged(True)
            End If
            speed(cell.X, cell.Y + 1) = Val(ProgressionTable.Rows(cell.Y).Cells(cell.X).EditedFormattedValue)
            ' Only the second column is capped by 252 / Rad * 100 (126 for Rad = 200); every value
            ' is then limited to 255.
            If cell.X = 1 And speed(cell.X, cell.Y + 1) > (252 / Rad * 100) Then
                speed(cell.X, cell.Y + 1) = Math.Round(252 / Rad * 100)
            End If
            If speed(cell.X, cell.Y + 1) > 255 Then speed(cell.X, cell.Y + 1) = 255
        End If
    End Sub

    ''' <summary>
    ''' When focus leaves the grid, a trailing entry whose first value is 0 is dropped, and later
    ''' entries repeating an earlier first value are set to 300. The entries are bubble-sorted by
    ''' first value with both values moved together, entries above 255 are cut from the end, and the
    ''' grid is rebuilt. Example: first values 30, 10, 30 become 30, 10, 300, then 10, 30, 300, and
    ''' finally 10, 30.
    ''' </summary>
    Private Sub ProgressionTable_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressionTable.Leave
        Dim i, z As Integer
        Dim changed As Boolean

        changed = True
        If speed(0, speed(0, 0)) = 0 Then
            speed(0, 0) = speed(0, 0) - 1
            ReDim Preserve speed(1, speed(0, 0))
        End If

        'Tests for identical weg and reorder speedtable, from lower to higher weg
        speed(1, 0) = 0
        Do While speed(1, 0) < speed(0, 0)
            speed(1, 0) = speed(1, 0) + 1
            For i = speed(1, 0) + 1 To speed(0, 0)
                If speed(0, i) = speed(0, speed(1, 0)) Then
                    speed(0, i) = 300
                End If
            Next i
        Loop
        ' speed(1,0) is the upper bound of each bubble pass. It shrinks by one per pass, since the
        ' largest value has reached the end, and changed stops the passes once nothing is swapped.
        speed(1, 0) = speed(0, 0) - 1
        Do While changed And speed(1, 0) > 0
            changed = False
            For i = 1 To speed(1, 0)
                If speed(0, i) > speed(0, i + 1) Then
                    z = speed(0, i)
                    speed(0, i) = speed(0, i + 1)
                    speed(0, i + 1) = z
                    z = speed(1, i)
                    speed(1, i) = speed(1, i + 1)
                    speed(1, i + 1) = z
                    changed = True
                End If
            Next i
            speed(1, 0) = speed(1, 0) - 1
        Loop
        Do While speed(0, speed(0, 0)) > 255
            speed(0, 0) = speed(0, 0) - 1
            ReDim Preserve speed(1, speed(0, 0))
        Loop
        ' The rebuild is wrapped in cleared, as in fill_progressiontable, so the cell handlers
        ' ignore the new rows.
        cleared = True
        ProgressionTable.Rows.Clear()
        speed(1, 0) = 0
        Do While speed(1, 0) < speed(0, 0)
            speed(1, 0) = speed(1, 0) + 1
            ProgressionTable.Rows.Add()
            ProgressionTable.Rows(speed(1, 0) - 1).Cells(0).Value = speed(0, speed(1, 0))
            ProgressionTable.Rows(speed(1, 0) - 1).Cells(1).Value = speed(1, speed(1, 0))
        Loop
        cleared = False
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        ' Opens a fixed web address with the system's default handler; the handler below does the
        ' same with a second address.
        Process.Start("http://www.chain-oiler.example")
    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel2.Click
        Process.Start("http://forum.chain-oiler.example")
    End Sub
End Class
