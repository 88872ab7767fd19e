Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as its user does: the main window is the default instance that the
''' program's start shows, and the modal dialogs it opens are answered from a timer, as Mono's
''' WinForms runs that timer inside their message loop. Each test starts with the shipped
''' config.xml and a blank chip in the program's folder.
''' </summary>
Public Class Bediener
    Implements IDisposable

    Public Shared ReadOnly Programmordner As String = Application.StartupPath
    Public ReadOnly Arbeitsordner As String = Path.Combine(Path.GetTempPath(), "taldevel-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Meldungen As New List(Of String)
    Public Form As TaldeVel.setup
    Private ReadOnly dateinamen As New Queue(Of String)
    Private ReadOnly beantwortet As New HashSet(Of Form)
    Private WithEvents takt As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal config As String = Nothing)
        File.Copy(Path.Combine(Programmordner, "start", "config.xml"), Path.Combine(Programmordner, "config.xml"), True)
        If config IsNot Nothing Then File.WriteAllText(Path.Combine(Programmordner, "config.xml"), config)
        For Each speicher In Directory.GetFiles(Programmordner, "attiny2313.*")
            File.Delete(speicher)
        Next
        Directory.CreateDirectory(Arbeitsordner)
        takt.Start()
        Form = TaldeVel.My.MyProject.Forms.setup
        Form.Show()
    End Sub

    ''' <summary>A copy of the sample configuration in the work folder, with the given lines replaced.</summary>
    Public Function Beispiel(ByVal name As String, ParamArray ersetzungen() As String) As String
        Dim inhalt = File.ReadAllText(Path.Combine(Programmordner, "sample.asm"), System.Text.Encoding.Default)
        For i = 0 To ersetzungen.Length - 1 Step 2
            inhalt = inhalt.Replace(ersetzungen(i), ersetzungen(i + 1))
        Next
        Dim ziel = Datei(name)
        File.WriteAllText(ziel, inhalt, System.Text.Encoding.Default)
        Return ziel
    End Function

    Public Function Datei(ByVal name As String) As String
        Return Path.Combine(Arbeitsordner, name)
    End Function

    ''' <summary>Clicks the menu item, answering its file dialogs with these names in turn.</summary>
    Public Sub Klick(ByVal eintrag As ToolStripItem, ParamArray namen() As String)
        For Each name In namen
            dateinamen.Enqueue(name)
        Next
        eintrag.PerformClick()
        Assert.Empty(dateinamen)
    End Sub

    Public Sub Laden(ByVal datei As String)
        Klick(Form.KonfigurationLadenToolStripMenuItem, datei)
    End Sub

    Private Sub Antworten() Handles takt.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If beantwortet.Contains(dialog) Then Continue For
            Select Case dialog.GetType().Name
                Case "DialogForm"
                    beantwortet.Add(dialog)
                    If dateinamen.Count = 0 Then
                        CType(dialog.CancelButton, Button).PerformClick()
                    Else
                        dialog.Controls.OfType(Of ComboBox).First(Function(feld) feld.DropDownStyle = ComboBoxStyle.DropDown).Text = dateinamen.Dequeue()
                        CType(dialog.AcceptButton, Button).PerformClick()
                    End If
                Case "MessageBoxForm"
                    beantwortet.Add(dialog)
                    Meldungen.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                    dialog.Controls.OfType(Of Button).First().PerformClick()
            End Select
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        takt.Stop()
        TaldeVel.My.MyProject.Forms.setup = Nothing
        TaldeVel.My.MyProject.Forms.Dialog1 = Nothing
        Directory.Delete(Arbeitsordner, True)
    End Sub
End Class
