' Tests how the main window accepts its two tool folders, shown in TextBox3 and TextBox4 and
' stored as the AceIt and MSTS values under Sleutel. Folder choices go through Ui.KiesMap, which
' only arms an answer for the next modal folder dialog, so each KiesMap call must come before the
' click that opens that dialog.
Imports Microsoft.Win32

Public Class InstellingenTests

    <Fact>
    Public Sub AceItEnMstsMap_WordenAlleenMetHetProgrammaErinAangenomen()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.TextBox3.Text = ""
                   f.TextBox4.Text = ""
                   ' Map is the test program's own folder, which Button2 and Button9 refuse, so
                   ' both boxes cleared above must stay empty.
                   Ui.KiesMap(f.FolderBrowserDialog1, Map)
                   Ui.Klik(f.Button2)
                   Ui.KiesMap(f.FolderBrowserDialog2, Map)
                   Ui.Klik(f.Button9)
                   Assert.Equal({Taal.aceitniet, Taal.mstsniet}, Ui.Meldingen)
                   Assert.Equal({"", ""}, {f.TextBox3.Text, f.TextBox4.Text})
                   Ui.KiesMap(f.FolderBrowserDialog1, AceItMap)
                   Ui.Klik(f.Button2)
                   Assert.Equal(Taal.aceitgew, f.Label6.Text)
                   Ui.KiesMap(f.FolderBrowserDialog2, MstsMap)
                   Ui.Klik(f.Button9)
                   Assert.Equal(Taal.mstsgew, f.Label6.Text)
                   Assert.Equal({AceItMap, MstsMap}, {f.TextBox3.Text, f.TextBox4.Text})
                   Assert.Equal({AceItMap, MstsMap}, {Registry.GetValue(Sleutel, "AceIt", ""), Registry.GetValue(Sleutel, "MSTS", "")})
               End Sub)
    End Sub

    <Fact>
    Public Sub Auto_LeestDeMstsMapUitHetRegister()
        ' Button10 is expected to copy this Path value into TextBox4 and into MSTS under Sleutel;
        ' the value is deleted after Run so later starts do not find it.
        Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Train Simulator\1.0", "Path", Map)
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   Ui.Klik(f.Button10)
                   Assert.Equal(Map, f.TextBox4.Text)
                   Assert.Equal(Map, Registry.GetValue(Sleutel, "MSTS", ""))
               End Sub)
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Microsoft Games\Train Simulator\1.0", True).DeleteValue("Path")
    End Sub
End Class
