' Wires the setup form's numeric boxes, checkboxes, grids and adapter list to the shared
' configuration fields (Intervall, OffSet, Rad, umfang, NoSignal, the Pump and Weg values, speed
' and others). The constructor first fills the adapter combo box from config.xml beside the
' executable, then labels the sixteen rows of the HEX switch table and sets the long help texts.
' Each ValueChanged handler does nothing until fileopened equals 1. Once it does, it compares its
' box with the stored field, calls set_filechanged(True) and copies the value only when they
' differ, and most then refresh the diagnostic label through updatelabel. The interval, offset and
' wheel-circumference handlers also recompute each other's Minimum and Maximum, derive Rad and
' OffSet, and rewrite the HEX distance column, so one edit can re-clamp the other two boxes.
' Choosing an adapter writes its aktiv flag back into config.xml.
Imports System.Math
Imports System.Xml
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The adapter list must be filled before anything else, because selecting the active entry
    ''' below already runs Adapterbox_SelectedIndexChanged, which depends on path being set.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        '=========================================================================================
        '
        '       Laden der config.xml mit Informationen zu den benutzbaren Ports
        '
        '=========================================================================================
        '
        path = Application.StartupPath
        ' With no resolver, the document loader does not fetch external entities or DTDs named
        ' inside config.xml.
        Dim xml As New XmlDocument
        xml.XmlResolver = Nothing
        Dim node As XmlNode
        Try
            ' A missing file, a parse error or an empty document all land in the outer Catch,
            ' which shows the message box. Adapters added before the failure stay in the list.
            xml.Load(path + "\config.xml")
            ' The XPath selects every Name element whose parent is an Adapter, wherever that
            ' Adapter sits in the tree, in document order.
            For Each node In (xml.DocumentElement.SelectNodes("//Adapter/Name"))
                ' Inserting at Items.Count appends, so combo box indexes follow the order of the
                ' Name nodes in the file.
                Me.Adapterbox.Items.Insert(Adapterbox.Items.Count, node.InnerText)
                Try
                    ' The attribute string is compared with the number 1 through late-bound
                    ' conversion. A missing aktiv attribute gives Nothing and a
                    ' NullReferenceException, and a non-numeric value fails the conversion; the
                    ' inner Catch swallows both, so that adapter is simply not preselected. If
                    ' several adapters are marked active, the last one wins.
                    If (node.ParentNode.Attributes("aktiv").Value = 1) Then
                        ' Setting SelectedIndex raises SelectedIndexChanged, so config.xml is
                        ' reloaded and rewritten and the avrdude_name and avrdude_port fields are
                        ' set while the form is still being constructed.
                        Adapterbox.SelectedIndex = Adapterbox.Items.Count - 1
                    End If
                Catch
                End Try
            Next node
        Catch
            MessageBox.Show("Es gab ein Problem mit der config.xml" + Chr(13) + "Keine Information über den " & _
                            "Programnmieradapter verfügbar")
        End Try

        '=========================================================================================
        '
        '       Alle HEX-Schalter Tabellenzeilen mit Namen versehen
        '
        '=========================================================================================
        If (Hex_schalter.RowCount = 1) Then
            ' The grid holds a single row until it is filled, so 15 more are added to give the
            ' rows 0 to 15 that the loop below and every later HEX refresh index directly.
            Hex_schalter.Rows.Add(15)
        End If
        Dim i As Integer
        For i = 0 To 15
            ' Hex(i) yields "0" to "F", one label per position of the rotary switch.
            Hex_schalter.Rows.Item(i).Cells(0).Value = Hex(i)
            Hex_schalter.Rows.Item(i).Cells(1).Value = ""
        Next i

        ' Row 0 carries text instead of a distance; the HEX refresh loops start at row 1, so this
        ' label is never overwritten.
        Hex_schalter.Rows.Item(0).Cells(1).Value = "Testmode"

        '=========================================================================================
        '
        '       Einige Tooltips
        '
        '=========================================================================================


        Me.Label7.Text = "Der ZendaTia benötigt Angaben über" + Chr(13) + "den Radumfang und die Anzahl der" _
        + Chr(13) + "Tachoimpulse pro Radumdrehung," + Chr(13) + "zur Ermittelung der Wegstrecken" + Chr(13) + Chr(13) + Chr(13) _
        + "Der Radumfang kann entweder" + Chr(13) + "aus den Reifendimensionen berechnet" + Chr(13) + "oder direkt eingegeben werden." + Chr(13) + Chr(13) + Chr(13) _
        + "Tachoimpulse bei Verwendung des" + Chr(13) + "Reedsensors auf 1 setzen"

        Me.Label17.Text = "Einstellung der Pumpentfernungen:" + Chr(13) + Chr(13) + "Wegstrecke Hex1: die kürzester wählbare Entfernung" + Chr(13) _
        + "       der tatsächliche Weg (siehe Tabelle) kann davon abweichen, da er" + Chr(13) _
        + "       immer ein Vielfaches von ""Intervall HEX-Schalter"" betragen muß" + Chr(13) + Chr(13) _
        + "Intervall HEX-Schalter: Wegverlängerung zwischen den HEX-Werten" + Chr(13) + Chr(13) _
        + "%Weg Regenmode: Streckenlänge im Regen, in Prozent" + Chr(13) _
        + "      100% = keine Wegverkürzung im Regen" + Chr(13) + Chr(13) _
        + "%Weg Crossmode: Streckenlänge im Crossmode, in Prozent" + Chr(13) _
        + "      100% = keine Wegverkürzung im Crossmode"

        Me.Label19.Text = "Geschwindigkeitsabhängige Verkürzung der Pumpintervalle, um verstärktes Abschleudern von Öl bei höheren Geschwindigkeiten zu kompensieren" + Chr(13) + Chr(13) + Chr(13) _
            + "Eine Tabellenzeile enthält in der ersten Spalte die Geschwindigkeit, welche überschritten werden muß, um den in der zweiten Spalte angegebenen Verkürzungwert zu aktivieren." + Chr(13) + Chr(13) _
            + "Ist das gefahrene Tempo niedriger als die kleinste Geschwindigkeit in der Progressionstabelle, dann wird keine Wegverkürzung berechnet." + Chr(13) + Chr(13) _
            + "Die Angabe des Verkürzungswertes erfolgt nach dem gleichen Prinzip wie die Einstellung für Regen- und Crossmode: 100% = keine Wegverkürzung." + Chr(13) + Chr(13) _
            + "Es ist hier auch möglich, Wegverlängerungen zu konfigurieren, um z.B. bei besonders niedrigem Tempo das Ölintervall etwas auszudehnen. Die maximal mögliche Verlängerung ist abhängig vom ""Intervall Hex-Schalter""" + Chr(13) + Chr(13) _
            + "Um eine Zeile zu löschen, auf das Kästchen links von ihr klicken, und dann ""Entf"" drücken."

    End Sub

    '=========================================================================================
    '
    '       set Intervall_Box : controlls changes to Intervall
    '
    '=========================================================================================
    Private Sub Intervall_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Intervall_Box.Enter
        ' On entry the first four characters of the box text are selected, so typing replaces the
        ' old value instead of inserting into it. The other Enter handlers in this form do the
        ' same for their own boxes.
        Intervall_Box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' Changing the pump interval re-derives the limits of all three linked boxes, then Rad and
    ''' OffSet, then the progression table, and finally the HEX distance column.
    ''' </summary>
    Private Sub Intervallbox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intervall_Box.ValueChanged
        ' geändert mit v1.02
        If fileopened = 1 Then

            ' Prüfen ob der momentane Wert mit dem gleichen Wert ist, wie in der memory gespeichert ist.
            ' Nur falls sie unterschiedlich sind, werden Veränderungen vorgenommen
            If Intervall <> System.Math.Round(Intervall_Box.Value) Then
                ' Intervall is stored through CInt, which rounds half to even, so the comparison
                ' above against Round of the box value is against the same integer form.
                set_filechanged(True)
                Intervall = CInt(Intervall_Box.Value)
                ' The offset box may not go below one interval expressed in thousands: Intervall
                ' 250 gives 0.25, which Math.Round to one place (half to even) turns into 0.2.
                Offset_box.Minimum = System.Math.Round(Intervall / 1000, 1)
                ' Manchmal bleibt Offset aufDE 0 d.h. das Programm sagt wegen Division durch Null Absturz, da bei DEutscher zahl kommazahl erkenung
                ' nach , ist, so wird zuweilen 0,0 gecheckt
                ' FÜR DEUTSCHE SPAREN:
                If Offset_box.Minimum < 0.1 Then
                    ' Changing Minimum or Maximum of a NumericUpDown moves its Value into the new
                    ' range when it falls outside, which raises that box's own ValueChanged
                    ' handler inside this one.
                    Offset_box.Minimum = 0.1
                End If
                ' endsamen.
                ' geändert mit v1.02 ( Offset_box.Minimum >  vorherige Version: fester Wert 0,5) (Offset_box.Minimum Multiplikator : 10 statt 5)
                ' geändert mit v1.07
                Offset_box.Maximum = System.Math.Round(240 * Intervall / 1000, 1)
                ' The upper limit is 240 intervals in thousands, capped at 20: Intervall 250 gives
                ' 60, which the cap reduces to 20.
                If (Offset_box.Maximum > 20) Then
                    Offset_box.Maximum = 20
                End If

                ' geändert mit v1.02
                Intervall_Box.Maximum = System.Math.Round((255 * radumfang.Value))
                ' The interval cannot exceed 255 times the circumference, capped at 500: radumfang
                ' 2.0 gives 510 and so becomes 500.
                If Intervall_Box.Maximum > 500 Then
                    Intervall_Box.Maximum = 500
                End If

                ' geändert mit v1.02
                Intervall_Box.Minimum = System.Math.Round(((Offset_box.Value) * 1000) / 240)
                ' geändert mit v1.07
                If Intervall_Box.Minimum < 10 Then Intervall_Box.Minimum = 10

                ' geändert mit v1.02
                radumfang.Minimum = System.Math.Round(Intervall / 255, 2)
                ' Manchmal bleibt Radumfang aufDE 0 d.h. das Programm sagt wegen Division durch Null Absturz, da bei DEutscher zahl kommazahl erkenung
                ' nach , ist, so wird zuweilen 0,0 gecheckt
                ' FÜR DEUTSCHE SPAREN:
                If radumfang.Minimum < 0.5 Then
                    radumfang.Minimum = 0.5
                End If
                ' geändert mit v1.02 (Offset_box.Minimum Multiplikator : 10 statt 5)
                ' geändert mit v1.07
                Rad = Intervall / radumfang.Value
                ' Since radumfang * Rad is Intervall, OffSet is offset*1000/Intervall minus one.
                ' Offset 5 with Intervall 250 gives 20 - 1 = 19, and values above 240 are cut to
                ' 240.
                OffSet = ((((Offset_box.Value) * 1000) / (radumfang.Value * Rad)) - 1)
                If OffSet > 240 Then OffSet = 240

                ' Runs only after Intervall, Rad and OffSet hold their new values, so it works
                ' from the updated figures.
                Call fill_progressiontable()

            End If
            ' The label and the HEX column are refreshed even when the stored interval did not
            ' change.
            Call updatelabel()
            ' Hex-Schalter Tabelle
            If (Hex_schalter.RowCount = 1) Then
                Hex_schalter.Rows.Add(15)
            End If
            Dim i As Integer
            For i = 1 To 15
                ' Row i shows the distance for switch position i, Intervall * (OffSet + i) rounded
                ' to whole tens: Intervall 250 and OffSet 19 give 5000 for row 1 and 5250 for row
                ' 2. With show_correct_values checked, the next line replaces it with the
                ' unrounded radumfang * Rad * (OffSet + i).
                Hex_schalter.Rows.Item(i).Cells(1).Value = System.Math.Round(Intervall * (OffSet + i) / (10)) * 10
                ' geändert mit v1.02
                If show_correct_values.Checked = True Then Hex_schalter.Rows.Item(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
                ' geändert mit v1.07
            Next i
            ' /Hex-Schalter Tabelle
        End If
    End Sub

    '=========================================================================================
    '
    '       set Offset_box : controlls changes to Offset
    '
    '=========================================================================================
    Private Sub Offset_box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Offset_box.Enter
        Offset_box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' Changing the shortest pumping distance recomputes OffSet from the current Rad, then the same
    ''' box limits as the interval handler. Unlike that handler, it does not refill the progression
    ''' table.
    ''' </summary>
    Private Sub Offset_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_box.ValueChanged
        ' geändert mit v1.02
        If fileopened = 1 Then

            ' Prüfen ob der momentane Wert mit dem gleichen Wert ist, wie in der memory gespeichert ist.
            ' Nur falls sie unterschiedlich sind, werden Veränderungen vorgenommen
            If OffSet <> System.Math.Round((((Offset_box.Value) * 1000) / (radumfang.Value * Rad)) - 1) Then
                ' The check above compares OffSet with a rounded derivation of the box, so a box
                ' change too small to move that rounded value leaves the file unmarked and OffSet
                ' untouched.
                set_filechanged(True)
                ' geändert mit v1.07
                OffSet = ((((Offset_box.Value) * 1000) / (radumfang.Value * Rad)) - 1)
                If OffSet > 240 Then OffSet = 240

                ' These limits depend on Intervall and on the box values, not on OffSet, so
                ' recomputing them here keeps all three boxes consistent after this box moved.
                Offset_box.Minimum = System.Math.Round(Intervall / 1000, 1)
                ' Manchmal bleibt Offset aufDE 0 d.h. das Programm sagt wegen Division durch Null Absturz, da bei DEutscher zahl kommazahl erkenung
                ' nach , ist, so wird zuweilen 0,0 gecheckt
                ' FÜR DEUTSCHE SPAREN:
                If Offset_box.Minimum < 0.1 Then
                    Offset_box.Minimum = 0.1
                End If
                ' endsamen.
                ' geändert mit v1.02 ( Offset_box.Minimum >  vorherige Version: fester Wert 0,5) (Offset_box.Minimum Multiplikator : 10 statt 5)
                ' geändert mit v1.07
                Offset_box.Maximum = System.Math.Round(240 * Intervall / 1000, 1)
                If (Offset_box.Maximum > 20) Then
                    Offset_box.Maximum = 20
                End If

                ' geändert mit v1.02
                Intervall_Box.Maximum = System.Math.Round((255 * radumfang.Value))
                If (Intervall_Box.Maximum > 500) Then
                    Intervall_Box.Maximum = 500
                End If

                ' geändert mit v1.02
                Intervall_Box.Minimum = System.Math.Round(((Offset_box.Value) * 1000) / 240)
                If Intervall_Box.Minimum < 10 Then Intervall_Box.Minimum = 10

                ' geändert mit v1.02
                radumfang.Minimum = System.Math.Round(Intervall / 255, 2)
                ' Manchmal bleibt Radumfang aufDE 0 d.h. das Programm sagt wegen Division durch Null Absturz, da bei DEutscher zahl kommazahl erkenung
                ' nach , ist, so wird zuweilen 0,0 gecheckt
                ' FÜR DEUTSCHE SPAREN:
                If radumfang.Minimum < 0.5 Then
                    radumfang.Minimum = 0.5
                End If
                ' geändert mit v1.02 (Offset_box.Minimum Multiplikator : 10 statt 5)
            End If
            ' As in the interval handler, the label and HEX column are refreshed whether or not
            ' OffSet changed.
            Call updatelabel()
            ' Hex-Schalter Tabelle
            If (Hex_schalter.RowCount = 1) Then
                Hex_schalter.Rows.Add(15)
            End If
            Dim i As Integer
            For i = 1 To 15
                Hex_schalter.Rows.Item(i).Cells(1).Value = System.Math.Round(Intervall * (OffSet + i) / (10)) * 10
                ' geändert mit v1.02
                If show_correct_values.Checked = True Then Hex_schalter.Rows.Item(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
                ' geändert mit v1.07
            Next i
            ' /Hex-Schalter Tabelle
        End If
    End Sub

    Private Sub radumfang_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles radumfang.Enter
        radumfang.Select(0, 4)
    End Sub
    ''' <summary>
    ''' Changing the wheel circumference stores it in umfang, re-derives Rad, and then recomputes
    ''' OffSet, the box limits and the progression table.
    ''' </summary>
    Private Sub radumfang_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radumfang.ValueChanged
        ' geändert mit v1.02
        If fileopened = 1 Then

            ' Prüfen ob der momentane Wert mit dem gleichen Wert ist, wie in der memory gespeichert ist.
            ' Nur falls sie unterschiedlich sind, werden Veränderungen vorgenommen
            If umfang <> System.Math.Round(radumfang.Value, 2) Then
                set_filechanged(True)
                umfang = radumfang.Value

                ' Rad is recomputed first, so radumfang * Rad stays equal to Intervall: with
                ' Intervall 250, a circumference of 2.1 gives Rad of about 119.05 and the product
                ' is still 250. OffSet and the HEX distances therefore keep their values apart
                ' from rounding.
                Rad = Intervall / radumfang.Value

                ' geändert mit v1.07
                OffSet = ((((Offset_box.Value) * 1000) / (radumfang.Value * Rad)) - 1)
                If OffSet > 240 Then OffSet = 240
                ' geändert mit v1.07 (OffSet auf MAX 240 begrenzen)
                Offset_box.Minimum = System.Math.Round(Intervall / 1000, 1)
                ' Manchmal bleibt Offset aufDE 0 d.h. das Programm sagt wegen Division durch Null Absturz, da bei DEutscher zahl kommazahl erkenung
                ' nach , ist, so wird zuweilen 0,0 gecheckt
                ' FÜR DEUTSCHE SPAREN:
                If Offset_box.Minimum < 0.1 Then
                    Offset_box.Minimum = 0.1
                End If
                ' endsamen.
                ' geändert mit v1.02 ( Offset_box.Minimum >  vorherige Version: fester Wert 0,5) (Offset_box.Minimum Multiplikator : 10 statt 5)
                ' geändert mit v1.07
                Offset_box.Maximum = System.Math.Round(240 * Intervall / 1000, 1)
                If (Offset_box.Maximum > 20) Then
                    Offset_box.Maximum = 20
                End If

                ' geändert mit v1.02
                Intervall_Box.Maximum = System.Math.Round((255 * radumfang.Value))
                If (Intervall_Box.Maximum > 500) Then
                    Intervall_Box.Maximum = 500
                End If

                ' geändert mit v1.02
                Intervall_Box.Minimum = System.Math.Round(((Offset_box.Value) * 1000) / 240)
                If Intervall_Box.Minimum < 10 Then Intervall_Box.Minimum = 10

                ' geändert mit v1.02
                radumfang.Minimum = System.Math.Round(Intervall / 255, 2)
                ' Manchmal bleibt Radumfang aufDE 0 d.h. das Programm sagt wegen Division durch Null Absturz, da bei DEutscher zahl kommazahl erkenung
                ' nach , ist, so wird zuweilen 0,0 gecheckt
                ' FÜR DEUTSCHE SPAREN:
                If radumfang.Minimum < 0.5 Then
                    radumfang.Minimum = 0.5
                End If
                ' geändert mit v1.02 (Offset_box.Minimum Multiplikator : 10 statt 5)
                Call fill_progressiontable()

            End If
            Call updatelabel()
            ' Hex-Schalter Tabelle
            If (Hex_schalter.RowCount = 1) Then
                Hex_schalter.Rows.Add(15)
            End If
            Dim i As Integer
            For i = 1 To 15
                Hex_schalter.Rows.Item(i).Cells(1).Value = System.Math.Round(Intervall * (OffSet + i) / (10)) * 10
                ' geändert mit v1.02
                If show_correct_values.Checked = True Then Hex_schalter.Rows.Item(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
                ' geändert mit v1.07
            Next i
            ' /Hex-Schalter Tabelle
        End If
    End Sub

    ''' <summary>
    ''' NoSignal is kept in quarter units: a box value of 7.5 is stored as 30.
    ''' </summary>
    Private Sub NoSignal_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoSignal_box.ValueChanged
        If fileopened = 1 Then
            If (NoSignal_box.Value * 4) <> NoSignal Then
                set_filechanged(True)
                ' CInt rounds half to even, so 7.3 becomes 29.2 and then 29. Writing 29 / 4 = 7.25
                ' back into the box raises this handler again, but then the values agree and only
                ' the label is refreshed.
                NoSignal = CInt(NoSignal_box.Value * 4)
                NoSignal_box.Value = NoSignal / 4

                ' geändert mit v1.01
                sleep_box.Maximum = NoSignal_box.Value - 1
            End If
            Call updatelabel()
        End If
    End Sub


    ''' <summary>
    ''' Builds a read-only diagnostic text, one field per carriage-return-separated line, from the
    ''' shared fields and the three linked boxes. Calling it changes no state, so handlers may call
    ''' it whether or not they stored a change.
    ''' </summary>
    Private Sub updatelabel()
        label_debug.Text = "Tachopulse: " + Tachopulse.ToString + Chr(13) _
        + "OffSet: " + OffSet.ToString + Chr(13) _
        + "Radkonstante :" + Rad.ToString + Chr(13) _
        + "Intervall :" + Intervall.ToString + Chr(13) _
        + "Umfang*Radkonstante: " + (radumfang.Value * Rad).ToString + Chr(13) _
        + "Umfang:" + (radumfang.Value).ToString + Chr(13) _
        + " Offsetbox: " + (Offset_box.Value).ToString + Chr(13) _
        + "Intervallbox: " + (Intervall_Box.Value).ToString + Chr(13) _
        + "NoSignal: " + NoSignal.ToString + Chr(13) _
        + "NotIntervall: " + NotIntervall.ToString + Chr(13) _
        + "RStrecke: " + RStrecke.ToString + Chr(13) _
        + "TStrecke: " + TStrecke.ToString + Chr(13) _
        + "Pumpstoesse: " + Pumpstoesse.ToString + Chr(13) _
        + "PumpCross :" + PumpCross.ToString + Chr(13) _
        + "WegCross: " + WegCross.ToString + Chr(13) _
        + "PumpRegen: " + PumpRegen.ToString + Chr(13) _
        + "WegRegen: " + WegRegen.ToString + Chr(13) _
        + "PumpNormal: " + PumpNormal.ToString + Chr(13) _
        + "PumpTest: " + PumpTest.ToString + Chr(13) _
        + "PumpOnTest: " + PumpOnTest.ToString + Chr(13) _
        + "PumpOffTest: " + PumpOffTest.ToString + Chr(13) _
        + "PumpOn: " + PumpOn.ToString + Chr(13) _
        + "PumpOff: " + PumpOff.ToString
    End Sub

    ''' <summary>
    ''' Uses the same quarter-unit storage and write-back as the no-signal handler: the box shows
    ''' NotIntervall / 4.
    ''' </summary>
    Private Sub NotIntervall_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotIntervall_box.ValueChanged
        If fileopened = 1 Then
            If (NotIntervall_box.Value * 4) <> NotIntervall Then
                set_filechanged(True)
                NotIntervall = CInt(NotIntervall_box.Value * 4)
                NotIntervall_box.Value = NotIntervall / 4
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub rstrecke_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rstrecke_box.Enter
        rstrecke_box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' Like the handlers below it, this one copies the box value into its field through CInt only
    ''' when the two differ, so repeated events with an unchanged value do not mark the file as
    ''' changed.
    ''' </summary>
    Private Sub rstrecke_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rstrecke_box.ValueChanged
        If fileopened = 1 Then
            If rstrecke_box.Value <> RStrecke Then
                set_filechanged(True)
                RStrecke = CInt(rstrecke_box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub tstrecke_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrecke_box.Enter
        tstrecke_box.Select(0, 4)
    End Sub
    Private Sub tstrecke_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrecke_box.ValueChanged
        If fileopened = 1 Then
            If tstrecke_box.Value <> TStrecke Then
                set_filechanged(True)
                TStrecke = CInt(tstrecke_box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub pumpstoesse_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pumpstoesse_box.Enter
        pumpstoesse_box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' The pump-stroke count is only editable while ExtraOelen is checked, since that checkbox
    ''' handler sets Enabled on this box.
    ''' </summary>
    Private Sub pumpstoesse_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pumpstoesse_box.ValueChanged
        If fileopened = 1 Then
            If pumpstoesse_box.Value <> Pumpstoesse Then
                set_filechanged(True)
                Pumpstoesse = CInt(pumpstoesse_box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpCross_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpCross_Box.Enter
        PumpCross_Box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' The cross-mode pump value is stored as an integer, with no relation to the interval limits;
    ''' the box's own range is its only check.
    ''' </summary>
    Private Sub PumpCross_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpCross_Box.ValueChanged
        If fileopened = 1 Then
            If PumpCross_Box.Value <> PumpCross Then
                set_filechanged(True)
                PumpCross = CInt(PumpCross_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub WegCross_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WegCross_Box.Enter
        WegCross_Box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' WegCross is the route length in cross mode as a percent, per the help text on Label17; only
    ''' the box's own range limits it here.
    ''' </summary>
    Private Sub WegCross_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WegCross_Box.ValueChanged
        If fileopened = 1 Then
            If WegCross_Box.Value <> WegCross Then
                set_filechanged(True)
                WegCross = CInt(WegCross_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpRegen_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpRegen_Box.Enter
        PumpRegen_Box.Select(0, 4)
    End Sub
    Private Sub PumpRegen_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpRegen_Box.ValueChanged
        If fileopened = 1 Then
            If PumpRegen_Box.Value <> PumpRegen Then
                set_filechanged(True)
                PumpRegen = CInt(PumpRegen_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub WegRegen_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WegRegen_Box.Enter
        WegRegen_Box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' The rain-mode percentage follows the same pattern as the cross-mode one; no other box limits
    ''' depend on it.
    ''' </summary>
    Private Sub WegRegen_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WegRegen_Box.ValueChanged
        If fileopened = 1 Then
            If WegRegen_Box.Value <> WegRegen Then
                set_filechanged(True)
                WegRegen = CInt(WegRegen_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpNormal_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpNormal_Box.Enter
        PumpNormal_Box.Select(0, 4)
    End Sub
    Private Sub PumpNormal_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpNormal_Box.ValueChanged
        If fileopened = 1 Then
            If PumpNormal_Box.Value <> PumpNormal Then
                set_filechanged(True)
                PumpNormal = CInt(PumpNormal_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpTest_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpTest_box.Enter
        PumpTest_box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' The test pump values feed only the diagnostic label and the field; no other box limits
    ''' depend on them.
    ''' </summary>
    Private Sub PumpTest_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpTest_box.ValueChanged
        If fileopened = 1 Then
            If PumpTest_box.Value <> PumpTest Then
                set_filechanged(True)
                PumpTest = CInt(PumpTest_box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpOn_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOn_Box.Enter
        PumpOn_Box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' PumpOn and PumpOff are independent here: neither handler limits the other.
    ''' </summary>
    Private Sub PumpOn_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpOn_Box.ValueChanged
        If fileopened = 1 Then
            If PumpOn_Box.Value <> PumpOn Then
                set_filechanged(True)
                PumpOn = CInt(PumpOn_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpOff_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOff_Box.Enter
        PumpOff_Box.Select(0, 4)
    End Sub
    Private Sub PumpOff_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpOff_Box.ValueChanged
        If fileopened = 1 Then
            If PumpOff_Box.Value <> PumpOff Then
                set_filechanged(True)
                PumpOff = CInt(PumpOff_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpOn_Test_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOn_Test_Box.Enter
        PumpOn_Test_Box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' Like the other test fields, PumpOnTest is only stored and shown in the diagnostic label.
    ''' </summary>
    Private Sub PumpOn_Test_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpOn_Test_Box.ValueChanged
        If fileopened = 1 Then
            If PumpOn_Test_Box.Value <> PumpOnTest Then
                set_filechanged(True)
                PumpOnTest = CInt(PumpOn_Test_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    Private Sub PumpOff_Test_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOff_Test_Box.Enter
        PumpOff_Test_Box.Select(0, 4)
    End Sub
    Private Sub PumpOff_Test_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpOff_Test_Box.ValueChanged
        If fileopened = 1 Then
            If PumpOff_Test_Box.Value <> PumpOffTest Then
                set_filechanged(True)
                PumpOffTest = CInt(PumpOff_Test_Box.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    ''' <summary>
    ''' It does nothing while cleared is True, nor for the grid's new-row line, which Mono removes
    ''' with RowIndex at RowCount.
    ''' </summary>
    Private Sub ProgressionTable_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles ProgressionTable.RowsRemoved
        ' Rebuilds the speed array from the grid's remaining rows after a user deletes a row.
        If cleared <> True And e.RowIndex < ProgressionTable.RowCount Then

            ' /*geändert mit v1.06*/
            ' Progressionstabelle updaten
            set_filechanged(True)
            ' ReDim without Preserve discards the old contents. speed is indexed (field, row): row
            ' 0 of the second dimension holds the count in speed(0, 0), and rows 1 to n hold the
            ' speed in field 0 and the shortening value in field 1. The row count sits in the last
            ' dimension because ReDim Preserve can only resize the last one.
            ReDim speed(1, 0)
            Dim rowid As Integer = 0


            ' Progression-Array aktualisieren
            While (rowid < ProgressionTable.RowCount)
                rowid = rowid + 1
                ReDim Preserve speed(1, rowid)
                ' The count is rewritten on every pass, so it ends equal to the number of copied
                ' rows. For two grid rows (50, 90) and (100, 80), speed(0,0) = 2, speed(0,1) = 50,
                ' speed(1,1) = 90, speed(0,2) = 100 and speed(1,2) = 80.
                speed(0, 0) = rowid
                speed(0, rowid) = ProgressionTable.Rows(rowid - 1).Cells(0).Value
                speed(1, rowid) = ProgressionTable.Rows(rowid - 1).Cells(1).Value ' Verkürzungswert to Array
            End While
        End If
    End Sub


    '=========================================================================================
    '
    '       set "Show correct Values"   
    '
    '=========================================================================================
    ' Erläutert im ZendaTia-Konfigprogramm:
    ' geändert mit v1.02
    Private Sub show_correct_values_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show_correct_values.CheckedChanged
        ' Hex-Schalter Tabelle
        Dim i As Integer
        ' Only the display of the HEX column changes, so there is no fileopened check and no
        ' set_filechanged call. The loop needs rows 1 to 15, which the constructor creates.
        For i = 1 To 15
            Hex_schalter.Rows.Item(i).Cells(1).Value = System.Math.Round(Intervall * (OffSet + i) / (10)) * 10
            ' geändert mit v1.02
            If show_correct_values.Checked = True Then Hex_schalter.Rows.Item(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
            ' geändert mit v1.07
        Next i
        ' /Hex-Schalter Tabelle
        ' geändert mit v1.02
    End Sub

    Private Sub Notlauf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notlauf.CheckedChanged
        ' The file is marked changed only when the checkbox differs from the stored flag, so
        ' setting the checkbox to match an already loaded flag does not mark it.
        If Notlauf.Checked <> Enable_Notlauf Then
            set_filechanged(True)
        End If
        ' Eigenschaft Notlauf Checkbox ändern:
        ' Entsprechend Sichtbarkeit der Eingabefelder für
        ' Notlaufzeit
        ' Dynamischer
        Enable_Notlauf = (Notlauf.Checked)
        NoSignal_box.Enabled = Enable_Notlauf
        Notlauf_Dynamisch.Enabled = Enable_Notlauf
        ' und Sleep Angaben ändern.
        If Enable_Notlauf = False Then
            NotIntervall_box.Enabled = False
            ' Without emergency mode the sleep time is limited to 30 rather than tied to the
            ' no-signal time.
            sleep_box.Maximum = 30
        Else
            ' The fixed emergency interval can be edited only while the mode is on and its dynamic
            ' variant is off. Enable_Notlauf_Dynamisch is read here but not set.
            NotIntervall_box.Enabled = Not (Enable_Notlauf_Dynamisch)
            ' geändert mit v1.01
            sleep_box.Maximum = NoSignal_box.Value - 1
        End If
    End Sub

    Private Sub AddRain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRain.CheckedChanged
        If (AddRain.Checked <> Add_Rain) Then
            set_filechanged(True)
        End If
        ' The flag is copied even when it did not differ, so field and checkbox always agree after
        ' the event.
        Add_Rain = (AddRain.Checked)
    End Sub

    Private Sub ExtraOelen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtraOelen.CheckedChanged
        ' Eigenschaft ExtraOelen Checkbox ändern:
        ' Entsprechend Sichtbarkeit der Eingabefelder für
        ' Streckenlänge
        If ExtraOelen.Checked <> Enable_ExtraOelen Then
            set_filechanged(True)
        End If

        ' The three route and stroke boxes follow the flag, so their values can only be edited
        ' while extra oiling is enabled.
        Enable_ExtraOelen = (ExtraOelen.Checked)
        rstrecke_box.Enabled = Enable_ExtraOelen
        tstrecke_box.Enabled = Enable_ExtraOelen
        pumpstoesse_box.Enabled = Enable_ExtraOelen
    End Sub

    Private Sub Reed_Delay_Off_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reed_Delay_Off.CheckedChanged
        If Reed_Delay_Off.Checked <> Force_ReedDelay_Off Then
            set_filechanged(True)
        End If
        Force_ReedDelay_Off = (Reed_Delay_Off.Checked)
        ' A forced-off reed delay disables the delay box; the value in it is kept.
        ReedDelay_box.Enabled = Not (Force_ReedDelay_Off)

    End Sub


    ''' <summary>
    ''' Choosing the automatic delay clears both force flags directly, without calling
    ''' set_filechanged. Only the automatic delay box is enabled, and only while this option is
    ''' checked.
    ''' </summary>
    Private Sub Reed_Delay_automatic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reed_Delay_automatic.CheckedChanged
        If Reed_Delay_automatic.Checked = True Then
            Force_ReedDelay_Off = False
            Force_ReedDelay_On = False
            Delay_automatic_box.Enabled = True
        Else
            Delay_automatic_box.Enabled = False
        End If
    End Sub

    Private Sub Reed_Delay_On_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reed_Delay_On.CheckedChanged
        If Reed_Delay_On.Checked <> Force_ReedDelay_On Then
            set_filechanged(True)
        End If
        ' Setting this flag does not clear Force_ReedDelay_Off; only the automatic option resets
        ' both.
        Force_ReedDelay_On = (Reed_Delay_On.Checked)
    End Sub
    Private Sub tacho_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tacho.Enter
        tacho.Select(0, 4)
    End Sub
    Private Sub tacho_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tacho.ValueChanged
        ' geändert mit v1.05

        If fileopened = 1 Then
            ' Tachopulse is stored as an integer; the help text on Label7 asks for 1 when the reed
            ' sensor is used.
            If tacho.Value <> Tachopulse Then
                set_filechanged(True)
                Tachopulse = CInt(tacho.Value)
            End If
            Call updatelabel()
        End If
    End Sub

    ''' <summary>
    ''' Calls the progression table's leave handlers directly, passing Nothing for the event
    ''' arguments, so those handlers must not read e.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Progressionstabelle updaten rufen!
        ProgressionTable_CellLeave(Button2, Nothing)
        ProgressionTable_Leave(Button2, Nothing)


    End Sub

    Private Sub RegenDelay_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegenDelay_box.Enter
        RegenDelay_box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' The three delay handlers below do not call updatelabel, because the diagnostic text shows
    ''' none of the delay fields.
    ''' </summary>
    Private Sub RegenDelay_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegenDelay_box.ValueChanged
        If fileopened = 1 Then
            If RegenDelay_box.Value <> RegenDelay Then
                set_filechanged(True)
                RegenDelay = CInt(RegenDelay_box.Value)
            End If
        End If
    End Sub

    Private Sub ReedDelay_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReedDelay_box.Enter
        ReedDelay_box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' ReedDelay_box can only be edited while the reed delay is not forced off, so changes arrive
    ''' only in that state.
    ''' </summary>
    Private Sub ReedDelay_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReedDelay_box.ValueChanged
        If fileopened = 1 Then
            If ReedDelay_box.Value <> ReedDelay Then
                set_filechanged(True)
                ReedDelay = CInt(ReedDelay_box.Value)
            End If
        End If
    End Sub

    Private Sub Delay_automatic_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delay_automatic_box.Enter
        Delay_automatic_box.Select(0, 4)
    End Sub
    ''' <summary>
    ''' Delay_automatic_box is enabled only while the automatic option is checked.
    ''' </summary>
    Private Sub Delay_automatic_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delay_automatic_box.ValueChanged
        If fileopened = 1 Then
            If Delay_automatic_box.Value <> Delay_automatic Then
                set_filechanged(True)
                Delay_automatic = CInt(Delay_automatic_box.Value)
            End If
        End If
    End Sub


    ''' <summary>
    ''' The tyre width, aspect ratio and rim diameter boxes only get the select-on-enter behaviour
    ''' here.
    ''' </summary>
    Private Sub Reifenbreite_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reifenbreite.Enter
        Reifenbreite.Select(0, 4)
    End Sub

    Private Sub Querschnitt_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Querschnitt.Enter
        Querschnitt.Select(0, 4)
    End Sub


    Private Sub Felgendurchmesser_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Felgendurchmesser.Enter
        Felgendurchmesser.Select(0, 4)
    End Sub

    ''' <summary>
    ''' Reloads config.xml from disk each time, so the edit is made to the file's current content
    ''' rather than to the copy read by the constructor.
    ''' </summary>
    Private Sub Adapterbox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Adapterbox.SelectedIndexChanged

        Dim xml As New XmlDocument
        xml.XmlResolver = Nothing
        xml.Load(path + "\config.xml")
        Dim knoten As XmlNode


        For Each knoten In xml.DocumentElement.SelectNodes("//Adapter/Name")
            Try
                ' Every adapter is first reset to aktiv = "0". When the attribute is missing, the
                ' indexer returns Nothing, reading Value throws, and the Catch creates the
                ' attribute before setting it.
                knoten.ParentNode.Attributes("aktiv").Value = "0"
            Catch
                ' The other attributes on that Adapter element stay; "aktiv" is added beside them.
                knoten.ParentNode.Attributes.Append(xml.CreateAttribute("aktiv"))
                knoten.ParentNode.Attributes("aktiv").Value = "0"
            End Try

            ' The match is by display text. If two adapters share a name, both get aktiv = "1" and
            ' the later one supplies avrdude_name and avrdude_port.
            If knoten.InnerText = Adapterbox.SelectedItem.ToString Then
                ' The matched Adapter must have avrdude-name and port child elements; if either is
                ' missing, SelectSingleNode returns Nothing and reading InnerText throws.
                avrdude_name = knoten.ParentNode.SelectSingleNode("avrdude-name").InnerText
                avrdude_port = knoten.ParentNode.SelectSingleNode("port").InnerText
                knoten.ParentNode.Attributes("aktiv").Value = "1"
            End If
            ' The file is saved once per adapter inside the loop, so the last save holds the
            ' complete set of flags.
            xml.Save(path + "\config.xml")
        Next knoten

    End Sub

    ''' <summary>
    ''' Prefills Dialog1 with the selected adapter and its stored avrdude values. With no selection,
    ''' SelectedItem.ToString throws on the first line before any field is set, and the Catch opens
    ''' the dialog in new-adapter mode instead.
    ''' </summary>
    Private Sub bearbeite_adapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bearbeite_adapter.Click

        Try
            Dialog1.common_name.Text = Adapterbox.SelectedItem.ToString
            Dialog1.avrdude_name.Text = avrdude_name
            Dialog1.port.Text = avrdude_port
            Dialog1.neuer_adapter = False
        Catch
            Dialog1.neuer_adapter = True
        End Try
        ' Show opens the dialog without blocking, so this form stays usable while it is open.
        Dialog1.Show()


    End Sub

    ''' <summary>
    ''' Sets only the mode flag, so any text left in the dialog's fields from an earlier edit is
    ''' shown unchanged.
    ''' </summary>
    Private Sub neuer_adapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles neuer_adapter.Click
        Dialog1.neuer_adapter = True
        Dialog1.Show()
    End Sub
End Class
