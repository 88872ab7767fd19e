Imports System.IO

Public Class HexTest

    ' ldi r16, low(333); ldi r17, 168; ldi r18, 8; rjmp reset, as the sample assembles.
    Public Const Code As String = "0DE418EA28E0FCCF"

    <Fact>
    Public Sub HexFileIsAssembledBesideTheConfiguration()
        Using bediener As New Bediener()
            ' Assembling writes oeler.hex beside the loaded oeler.asm; its text must contain the
            ' sample's code, and no batch file or message may remain.
            bediener.Laden(bediener.Beispiel("oeler.asm"))
            bediener.Klick(bediener.Form.HexDateiErstellenToolStripMenuItem)

            Assert.Contains(Code, File.ReadAllText(bediener.Datei("oeler.hex")))
            Assert.False(File.Exists(bediener.Datei("oeler.asm.bat")))
            Assert.Empty(bediener.Meldungen)
        End Using
    End Sub

    <Fact>
    Public Sub ChangedConfigurationIsSavedFirstAndNoneLoadedIsReported()
        Using bediener As New Bediener()
            ' With nothing loaded, the hex job only reports that.
            bediener.Klick(bediener.Form.HexDateiErstellenToolStripMenuItem)
            Assert.Equal({"noch keine Konfiguration geladen"}, bediener.Meldungen)

            bediener.Laden(bediener.Beispiel("oeler.asm"))
            ' A changed value makes the hex job save the configuration first; the queued name
            ' answers the save dialog, so the hex goes beside neu.asm instead of oeler.asm and the
            ' title names the new file.
            bediener.Form.PumpCross_Box.Value = 12
            bediener.Klick(bediener.Form.HexDateiErstellenToolStripMenuItem, bediener.Datei("neu.asm"))

            Assert.Contains(".equ PumpCross=12", File.ReadAllText(bediener.Datei("neu.asm")))
            Assert.True(File.Exists(bediener.Datei("neu.hex")))
            Assert.False(File.Exists(bediener.Datei("oeler.hex")))
            Assert.Equal("ZendaTia Setup Tool: neu.asm", bediener.Form.Text)
        End Using
    End Sub

End Class
