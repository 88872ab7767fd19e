' Sets the unsaved-changes flag and rebuilds the form title from config_name, appending a changed
' marker when the flag is set.
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    Private Sub set_filechanged(ByVal changed As Boolean)
        filechanged = changed
        If filechanged Then
            ' The title is only refreshed here, so call this again after config_name changes.
            Text = "ZendaTia Setup Tool: " + config_name + " (geändert)"
        Else
            Text = "ZendaTia Setup Tool: " + config_name
        End If

    End Sub
End Class
