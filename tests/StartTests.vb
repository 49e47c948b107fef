' Checks the state Form1 starts in: captions in the chosen language, favourites from
' bestemmingen.txt, designs from the .best files in PlugIns, and folders from the registry.
' Choosing a language writes the Taal value under Sleutel. Starting without that value must ask
' for a language through Form3, which Ui.Dialoog answers here.
Imports Microsoft.Win32

Public Class StartTests

    <Fact>
    Public Sub Start_VultHetHoofdvensterUitRegisterEnBestanden()
        Directory.CreateDirectory(PlugIns)
        ' PlugIns is emptied so ComboBox1 lists exactly the one design written next; an empty
        ' .best is enough for its name to appear.
        For Each bestand As String In Directory.GetFiles(PlugIns)
            File.Delete(bestand)
        Next
        File.WriteAllText(Path.Combine(PlugIns, "Startontwerp.best"), "")
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   Assert.Equal("Genereer!", f.Button1.Text)
                   ' From Start's default lines, only the part before the first ‡ is listed, which
                   ' gives Groningen and Sneek.
                   Assert.Equal({"Groningen", "Sneek"}, f.CheckedListBox1.Items.Cast(Of String)().ToArray())
                   Assert.Equal({"Startontwerp"}, f.ComboBox1.Items.Cast(Of String)().ToArray())
                   Assert.Equal(AceItMap, f.TextBox3.Text)
                   Assert.Equal(MstsMap, f.TextBox4.Text)
                   Assert.True(f.Enabled)
               End Sub)
        File.Delete(Path.Combine(PlugIns, "Startontwerp.best"))
    End Sub

    <Fact>
    Public Sub Taalkeuze_ZetOpschriftenEnRegister()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   Ui.Klik(f.RadioButton8)
                   Assert.Equal("Generate!", f.Button1.Text)
                   Assert.Equal("EN", Registry.GetValue(Sleutel, "Taal", ""))
                   Ui.Klik(f.RadioButton9)
                   Assert.Equal("DE", Registry.GetValue(Sleutel, "Taal", ""))
                   ' The German caption itself is not fixed here; it only has to differ from both
                   ' the English and the Dutch text.
                   Assert.NotEqual("Generate!", f.Button1.Text)
                   Assert.NotEqual("Genereer!", f.Button1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EersteStart_VraagtDeTaalMetForm3()
        Ui.Run(Sub()
                   Dim gevraagd As Boolean = False
                   ' Ui's timer passes every modal form to Dialoog, so the handler checks for
                   ' Form3 and answers with Button2, which the asserts below show selects English.
                   Ui.Dialoog = Sub(venster)
                                    If TypeOf venster Is Global.Bestemming_GTW.Form3 Then
                                        gevraagd = True
                                        Ui.Klik(CType(venster, Global.Bestemming_GTW.Form3).Button2)
                                    End If
                                End Sub
                   ' Nothing deletes the Taal value from the registry, so the program finds no
                   ' language, as on a first start.
                   Dim f As Form1 = Start(Nothing)
                   Assert.True(gevraagd)
                   Assert.Equal("Generate!", f.Button1.Text)
                   Assert.True(f.RadioButton8.Checked)
                   Assert.Equal("EN", Registry.GetValue(Sleutel, "Taal", ""))
                   Assert.True(f.Enabled)
               End Sub)
    End Sub
End Class
