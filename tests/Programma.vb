Imports Microsoft.Win32

''' <summary>
''' Starts the program as a user would find it: the registry values under HKEY_LOCAL_MACHINE\SOFTWARE\GTW,
''' bestemmingen.txt and Plug-Ins beside the program, the AceIt and MSTS stand-ins from stubs/.
''' </summary>
Public Module Programma
    Public Const Sleutel As String = "HKEY_LOCAL_MACHINE\SOFTWARE\GTW"
    Public ReadOnly Map As String = Application.StartupPath
    Public ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(Map, "..", "..", "..", "..", "stubs"))
    Public ReadOnly AceItMap As String = Path.Combine(Stubs, "aceit", "bin", New DirectoryInfo(Map).Parent.Name, "net48")
    Public ReadOnly MstsMap As String = Path.Combine(Stubs, "msts")
    Public ReadOnly PlugIns As String = Path.Combine(Map, "Plug-Ins")

    Public ReadOnly Property Hoofd As Form1
        Get
            Return Global.Bestemming_GTW.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' Closes every window of an earlier start, sets the registry and the files, and opens Form1.
    ''' A language of Nothing leaves the registry without one, as on the first start.
    ''' </summary>
    Public Function Start(Optional ByVal taal As String = "NL", Optional ByVal favorieten As String() = Nothing) As Form1
        For Each eigenschap In GetType(Global.Bestemming_GTW.My.MyProject.MyForms).GetProperties()
            If GetType(Form).IsAssignableFrom(eigenschap.PropertyType) Then eigenschap.SetValue(Global.Bestemming_GTW.My.MyProject.Forms, Nothing)
        Next
        Registry.SetValue(Sleutel, "Versie", "2.0")
        Registry.SetValue(Sleutel, "AceIt", AceItMap)
        Registry.SetValue(Sleutel, "MSTS", MstsMap)
        Registry.SetValue(Sleutel, "Update", "0")
        If taal Is Nothing Then
            Registry.LocalMachine.OpenSubKey("SOFTWARE\GTW", True).DeleteValue("Taal", False)
        Else
            Registry.SetValue(Sleutel, "Taal", taal)
        End If
        File.WriteAllLines(Path.Combine(Map, "bestemmingen.txt"), If(favorieten, {"Groningen‡Groningen", "Sneek‡Sneek‡Leeuwarden‡‡37912"}))
        Directory.CreateDirectory(PlugIns)
        Hoofd.Show()
        Ui.Wacht(Function() Hoofd.Visible, 2000)
        Return Hoofd
    End Function

    ''' <summary>The lines of bestemmingen.txt as the program left them.</summary>
    Public Function Favorieten() As String()
        Return File.ReadAllLines(Path.Combine(Map, "bestemmingen.txt"))
    End Function
End Module
