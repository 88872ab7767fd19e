Imports System.IO
Imports System.Xml

Public Class AdapterTest

    ''' <summary>
    ''' Reads config.xml from disk on every call, so the assertions see what the program wrote
    ''' rather than what the form holds; it returns Nothing when no Adapter element has a Name child
    ''' equal to name, and the rename check relies on that.
    ''' </summary>
    Private Shared Function Adapter(ByVal name As String) As XmlNode
        Dim xml As New XmlDocument
        xml.Load(Path.Combine(Bediener.Programmordner, "config.xml"))
        Return xml.SelectSingleNode("//Adapter[Name='" & name & "']")
    End Function

    <Fact>
    Public Sub NewAndEditedAdapterGoIntoConfigXmlAndBecomeActive()
        Using bediener As New Bediener()
            Dim form = bediener.Form
            form.neuer_adapter.PerformClick()
            Dim dialog = TaldeVel.My.MyProject.Forms.Dialog1
            dialog.common_name.Text = "STK500"
            dialog.avrdude_name.Text = "stk500v2"
            dialog.port.Text = "/dev/ttyS0"
            dialog.OK_Button.PerformClick()

            ' After OK the new adapter comes after the shipped USBasp and is selected, its avrdude
            ' name and port are copied into the form, and config.xml marks it aktiv="1" and USBasp
            ' "0".
            Assert.Equal({"USBasp", "STK500"}, form.Adapterbox.Items.Cast(Of String))
            Assert.Equal("STK500", form.Adapterbox.SelectedItem)
            Assert.Equal("stk500v2", form.avrdude_name)
            Assert.Equal("/dev/ttyS0", form.avrdude_port)
            Assert.Equal("1", Adapter("STK500").Attributes("aktiv").Value)
            Assert.Equal("0", Adapter("USBasp").Attributes("aktiv").Value)

            ' Editing reopens Dialog1 filled from the selected adapter; a rename replaces the
            ' element, so no entry under the old name is left behind.
            form.bearbeite_adapter.PerformClick()
            dialog = TaldeVel.My.MyProject.Forms.Dialog1
            Assert.Equal("stk500v2", dialog.avrdude_name.Text)
            dialog.common_name.Text = "STK500 seriell"
            dialog.port.Text = "/dev/ttyUSB0"
            dialog.OK_Button.PerformClick()

            Assert.Equal({"USBasp", "STK500 seriell"}, form.Adapterbox.Items.Cast(Of String))
            Assert.Equal("/dev/ttyUSB0", form.avrdude_port)
            Assert.Null(Adapter("STK500"))
            Assert.Equal("/dev/ttyUSB0", Adapter("STK500 seriell").SelectSingleNode("port").InnerText)
            Assert.Equal("stk500v2", Adapter("STK500 seriell").SelectSingleNode("avrdude-name").InnerText)

            ' Abbrechen changes nothing.
            Dim vorher = File.ReadAllText(Path.Combine(Bediener.Programmordner, "config.xml"))
            ' The whole file text is compared, so any rewrite of config.xml on cancel would fail,
            ' even one with the same content; the form must also keep the port it had before the
            ' dialog opened.
            form.bearbeite_adapter.PerformClick()
            dialog = TaldeVel.My.MyProject.Forms.Dialog1
            dialog.port.Text = "/dev/ttyUSB1"
            dialog.Cancel_Button.PerformClick()
            Assert.Equal(vorher, File.ReadAllText(Path.Combine(Bediener.Programmordner, "config.xml")))
            Assert.Equal("/dev/ttyUSB0", form.avrdude_port)
            Assert.Equal({"USBasp", "STK500 seriell"}, form.Adapterbox.Items.Cast(Of String))
        End Using
    End Sub

End Class
