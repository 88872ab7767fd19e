' Stand-in, compiled only off Windows, for Microsoft.VisualBasic's Shell of a .bat file: Mono's
' Shell starts the batch file itself and fails, as there is no cmd here. This one runs the file's
' lines as cmd runs them: "\" as the path separator becomes "/", each command is waited for, and
' "pause" waits for no key. As Shell does after waiting for the process, it returns 0.
Module ShellStandIn

    Public Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False) As Integer
        Dim ende As Integer
        For Each zeile As String In System.IO.File.ReadAllLines(PathName)
            zeile = zeile.Replace("\", "/").Trim()
            If zeile <> "" And zeile.ToLower <> "pause" Then
                ' The program is the first word, or the quoted text at the start of the line.
                If zeile.StartsWith("""") Then
                    ende = zeile.IndexOf("""", 1) + 1
                Else
                    ende = (zeile & " ").IndexOf(" ")
                End If
                Dim start As New ProcessStartInfo(zeile.Substring(0, ende).Trim(""""c), zeile.Substring(ende))
                start.UseShellExecute = False
                Using befehl As Process = Process.Start(start)
                    befehl.WaitForExit()
                End Using
            End If
        Next
        Return 0
    End Function

End Module
