''' <summary>
''' Checks the main window as the program starts it with the shipped config.xml: the title without a
''' file name, USBasp as the only and selected adapter with avrdude name usbasp, and hex switch rows
''' labelled 0 to E with row 0 reading Testmode; it also checks that the exit menu item disposes the
''' window.
''' </summary>
Public Class StartTest

    <Fact>
    Public Sub MainWindowListsTheAdaptersAndNamesTheHexSwitchRows()
        Using bediener As New Bediener()
            Assert.Equal("ZendaTia Setup Tool", bediener.Form.Text)
            Assert.Equal({"USBasp"}, bediener.Form.Adapterbox.Items.Cast(Of String))
            Assert.Equal("USBasp", bediener.Form.Adapterbox.SelectedItem)
            Assert.Equal("usbasp", bediener.Form.avrdude_name)
            Assert.Equal("Testmode", bediener.Form.Hex_schalter.Rows(0).Cells(1).Value)
            For zeile = 0 To 14
                Assert.Equal(Hex(zeile), bediener.Form.Hex_schalter.Rows(zeile).Cells(0).Value)
            Next
            Assert.Empty(bediener.Meldungen)
        End Using
    End Sub

    <Fact>
    Public Sub ProgrammBeendenClosesTheWindow()
        Using bediener As New Bediener()
            bediener.Klick(bediener.Form.TaldeVelBeendenToolStripMenuItem)
            Assert.True(bediener.Form.IsDisposed)
        End Using
    End Sub

End Class
