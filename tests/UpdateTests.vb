' Exercises the update check behind Button29 by serving a folder over HTTP from a local python3
' http.server as downloads.example, then driving Form1 on the UI thread through Ui.Run. Each test
' sets the version text in Label54, clicks the button, and checks the labels, messages and files
' the form leaves in Map. StartServer must run before any click that needs a reachable server.
' Dispose kills that server and removes the update files, so each test starts with no leftovers.
Imports Microsoft.Win32

Public Class UpdateTests
    Implements IDisposable

    Private server As Process
    ''' <summary>
    ''' Default folder the server serves; the first test compares its files byte-for-byte with the
    ''' downloaded copies.
    ''' </summary>
    Private ReadOnly bron As String = Path.Combine(Stubs, "updateserver")

    ''' <summary>Points downloads.example at this machine, as the README's start does.</summary>
    Private Shared Sub Hosts()
        ' Checking first keeps repeated calls from adding duplicate host lines; writing needs
        ' permission on /etc/hosts.
        If Not File.ReadAllText("/etc/hosts").Contains("downloads.example") Then File.AppendAllText("/etc/hosts", "127.0.0.1 downloads.example" & vbLf)
    End Sub

    ''' <summary>Starts the update server stand-in, or a copy of it in map, as downloads.example on 127.0.0.1:80.</summary>
    Private Sub StartServer(Optional ByVal map As String = Nothing)
        Hosts()
        ' If(map, bron) serves the given copy when one is passed, otherwise bron; the quotes keep
        ' folder names with spaces as one argument.
        server = Process.Start(New ProcessStartInfo("python3", "-m http.server 80 --bind 127.0.0.1 --directory """ & If(map, bron) & """") With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        ' Polls a TCP connect every 100 ms until the server accepts; after 10 seconds the
        ' SocketException is rethrown and the test fails.
        Dim eind As Date = Date.Now.AddSeconds(10)
        Do
            Try
                Using verbinding As New Net.Sockets.TcpClient("127.0.0.1", 80)
                End Using
                Exit Do
            Catch ex As Net.Sockets.SocketException
                If Date.Now > eind Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If server IsNot Nothing Then
            server.Kill()
            ' Waiting for exit frees port 80 before the next test starts its own server.
            server.WaitForExit()
        End If
        ' These are the files an update writes into Map; File.Delete ignores names that do not
        ' exist.
        For Each naam As String In {"Bestemming GTW.new", "Leesmij.txt", "update.bat"}
            File.Delete(Path.Combine(Map, naam))
        Next
    End Sub

    <Fact>
    Public Sub NieuwereVersie_HaaltDeBestandenEnSchrijftUpdateBat()
        StartServer()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' A version below the served one makes the click start a download.
                   f.Label54.Text = "1.9"
                   Ui.Klik(f.Button29)
                   ' Ui.Wacht must return True once update.bat appears, otherwise the test fails.
                   Assert.True(Ui.Wacht(Function() File.Exists(Path.Combine(Map, "update.bat"))))
                   Dim voortgang As Form4 = Global.Bestemming_GTW.My.MyProject.Forms.Form4
                   Assert.Equal(100, voortgang.ProgressBar1.Value)
                   ' The final progress text expects two files, with Leesmij.txt as the second.
                   Assert.Equal("Bestand 2 van 2: Leesmij.txt", voortgang.Label1.Text)
               End Sub)
        For Each naam As String In {"Bestemming GTW.new", "Leesmij.txt"}
            Assert.Equal(File.ReadAllText(Path.Combine(bron, naam)), File.ReadAllText(Path.Combine(Map, naam)))
        Next
        ' Checks that no buiten.txt was written in the folder above Map.
        Assert.False(File.Exists(Path.Combine(Map, "..", "buiten.txt")))
        ' The script deletes the old exe, renames the .new file over it, starts it again and
        ' exits.
        Assert.Equal({"@echo off", "cd /d """ & Map & """", "del ""Bestemming GTW.exe""", "rename ""Bestemming GTW.new"" ""Bestemming GTW.exe""", "START ""Bestemming GTW"" ""Bestemming GTW.exe""", "exit"}, File.ReadAllLines(Path.Combine(Map, "update.bat")))
    End Sub

    <Fact>
    Public Sub ZelfdeVersie_MeldtGeenUpdateEnHaaltNiets()
        StartServer()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.Label54.Text = "2.0"
                   Ui.Klik(f.Button29)
                   Assert.Equal(Taal.geenupdate, f.Label6.Text)
                   Assert.Empty(f.ListBox7.Items)
                   ' The form must be enabled again once the check ends with no update.
                   Assert.True(f.Enabled)
                   ' Versions compare part by part: 10.0 is newer than the server's 2.0.
                   f.Label54.Text = "10.0"
                   Ui.Klik(f.Button29)
                   Assert.Equal(Taal.geenupdate, f.Label6.Text)
                   Assert.Empty(f.ListBox7.Items)
               End Sub)
        ' Neither click may leave a downloaded program file behind.
        Assert.False(File.Exists(Path.Combine(Map, "Bestemming GTW.new")))
    End Sub

    <Fact>
    Public Sub MisluktDownload_StoptVoorUpdateBat()
        ' A server whose first file of the update is missing.
        Dim kopie As String = Path.Combine(Path.GetTempPath(), "updateserver")
        Directory.CreateDirectory(kopie)
        For Each bestand As String In Directory.GetFiles(bron)
            ' Overwrite is True so an earlier run's copy does not make File.Copy throw.
            If Path.GetFileName(bestand) <> "Bestemming GTW.new" Then File.Copy(bestand, Path.Combine(kopie, Path.GetFileName(bestand)), True)
        Next
        StartServer(kopie)
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.Label54.Text = "1.9"
                   Ui.Klik(f.Button29)
                   Assert.True(Ui.Wacht(Function() Ui.Meldingen.Count > 0))
                   ' Exactly one message, the download-failure text, must be shown.
                   Assert.Equal({Taal.foutdown}, Ui.Meldingen)
                   Assert.True(f.Enabled)
               End Sub)
        ' A failed download must stop the update before any script is written.
        Assert.False(File.Exists(Path.Combine(Map, "update.bat")))
    End Sub

    <Fact>
    Public Sub ServerOnbereikbaar_MeldtKanNietVerbinden()
        Ui.Run(Sub()
                   Hosts()
                   Dim f As Form1 = Start()
                   Ui.Klik(f.Button29)
                   Assert.Equal(Taal.kannietverb, f.Label6.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutomatischUpdaten_SchrijftHetRegister()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.CheckBox2.Checked = True
                   ' The empty default means a missing value fails the comparison instead of
                   ' returning Nothing.
                   Assert.Equal("1", Registry.GetValue(Sleutel, "Update", ""))
                   f.CheckBox2.Checked = False
                   Assert.Equal("0", Registry.GetValue(Sleutel, "Update", ""))
               End Sub)
    End Sub
End Class
