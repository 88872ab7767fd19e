Imports System.Xml
Public Class Dialog1

    Public neuer_adapter As Boolean 'True: neuen Adapter anlegen, False: den gewählten Adapter bearbeiten
    Dim adapter_index As Integer 'Eintrag der Adapterbox, der beim Öffnen gewählt war

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        adapter_index = setup.Adapterbox.SelectedIndex
    End Sub

    ''' <summary>
    ''' Writes the adapter into setup's config.xml, then shows it in the Adapterbox and makes it the
    ''' active one.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim xml As New XmlDocument
        Dim adapter As XmlNode
        xml.XmlResolver = Nothing
        xml.Load(setup.path + "\config.xml")
        If neuer_adapter Then
            adapter = xml.DocumentElement.AppendChild(xml.CreateElement("Adapter"))
            adapter.Attributes.Append(xml.CreateAttribute("aktiv")).Value = "0"
            adapter.AppendChild(xml.CreateElement("Name"))
            adapter.AppendChild(xml.CreateElement("avrdude-name"))
            adapter.AppendChild(xml.CreateElement("port"))
        Else
            adapter = xml.DocumentElement.SelectNodes("//Adapter/Name")(adapter_index).ParentNode
        End If
        adapter.SelectSingleNode("Name").InnerText = common_name.Text
        adapter.SelectSingleNode("avrdude-name").InnerText = avrdude_name.Text
        adapter.SelectSingleNode("port").InnerText = port.Text
        xml.Save(setup.path + "\config.xml")

        ' Selecting the entry lets setup's Adapterbox_SelectedIndexChanged mark it active and take
        ' its avrdude name and port. An edited entry that is still selected raises no event, so
        ' its values are handed on directly.
        If neuer_adapter Then
            setup.Adapterbox.Items.Add(common_name.Text)
            setup.Adapterbox.SelectedIndex = setup.Adapterbox.Items.Count - 1
        Else
            setup.Adapterbox.Items(adapter_index) = common_name.Text
            setup.Adapterbox.SelectedIndex = adapter_index
            setup.avrdude_name = avrdude_name.Text
            setup.avrdude_port = port.Text
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
