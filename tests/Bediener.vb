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
    ' Emptied for each test.
    Public Shared ReadOnly Arbeitsordner As String = Path.Combine(Programmordner, "arbeit")
    Public ReadOnly Meldungen As New List(Of String)
    Public Form As TaldeVel.setup
    Private ReadOnly dateinamen As New Queue(Of String)
    ' A dialog that has its answer is closing; Mono shows the same file dialog form again on the next click.
    Private ReadOnly beantwortet As New HashSet(Of Form)
    Private WithEvents takt As New Timer With {.Interval = 50}
    ' A dialog still open by then is closed, so that a click that goes wrong fails its test.
    Private frist As Date

    Public Sub New(Optional ByVal config As String = Nothing)
        File.Copy(Path.Combine(Programmordner, "start", "config.xml"), Path.Combine(Programmordner, "config.xml"), True)
        If config IsNot Nothing Then File.WriteAllText(Path.Combine(Programmordner, "config.xml"), config)
        For Each speicher In Directory.GetFiles(Programmordner, "attiny2313.*")
            File.Delete(speicher)
        Next
        If Directory.Exists(Arbeitsordner) Then Directory.Delete(Arbeitsordner, True)
        Directory.CreateDirectory(Arbeitsordner)
        frist = Date.Now.AddSeconds(30)
        takt.Start()
        Form = TaldeVel.My.MyProject.Forms.setup
        ' As the user would go there first: Mono's dialogs otherwise open in the folder they were last
        ' used in, and fail where that is gone.
        Form.OpenFileDialog1.InitialDirectory = Arbeitsordner
        Form.SaveFileDialog1.InitialDirectory = Arbeitsordner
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

    ''' <summary>The rows of the progression table, as "speed/percent" with a blank between.</summary>
    Public Function Tabelle() As String
        Return String.Join(" ", Form.ProgressionTable.Rows.Cast(Of DataGridViewRow).
            Where(Function(zeile) Not zeile.IsNewRow).
            Select(Function(zeile) zeile.Cells(0).Value & "/" & zeile.Cells(1).Value))
    End Function

    ''' <summary>Clicks the menu item, answering its file dialogs with these names in turn.</summary>
    Public Sub Klick(ByVal eintrag As ToolStripItem, ParamArray namen() As String)
        beantwortet.Clear()
        For Each name In namen
            dateinamen.Enqueue(name)
        Next
        frist = Date.Now.AddSeconds(30)
        eintrag.PerformClick()
        Assert.True(Date.Now < frist, "a dialog was left open")
        Assert.Empty(dateinamen)
    End Sub

    Public Sub Laden(ByVal datei As String)
        Klick(Form.KonfigurationLadenToolStripMenuItem, datei)
    End Sub

    Private Sub Antworten() Handles takt.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Date.Now > frist And dialog.Modal Then dialog.Close()
            If beantwortet.Contains(dialog) Then Continue For
            Select Case dialog.GetType().Name
                Case "DialogForm"
                    beantwortet.Add(dialog)
                    If dateinamen.Count = 0 Then
                        Klicken(dialog.CancelButton)
                    Else
                        dialog.Controls.OfType(Of ComboBox).First(Function(feld) feld.DropDownStyle = ComboBoxStyle.DropDown).Text = dateinamen.Dequeue()
                        Klicken(dialog.AcceptButton)
                    End If
                Case "MessageBoxForm"
                    beantwortet.Add(dialog)
                    Meldungen.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                    Klicken(dialog.Controls.OfType(Of Button).First())
            End Select
        Next
    End Sub

    ' The click runs after the tick, so that a dialog it opens is answered by the next tick.
    Private Sub Klicken(ByVal knopf As Button)
        knopf.BeginInvoke(New MethodInvoker(AddressOf knopf.PerformClick))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        takt.Stop()
        TaldeVel.My.MyProject.Forms.setup = Nothing
        TaldeVel.My.MyProject.Forms.Dialog1 = Nothing
    End Sub
End Class
