''' <summary>
''' Tests Genereer from end to end through Form1, reading the .ace that aceit.exe writes: a 16-byte
''' signature, width and height as 32-bit integers, then four bytes per pixel. One test checks that
''' the file lands in the variant's trainset folder at Form2's client size. The other checks that a
''' missing or silent converter leaves the window usable.
''' </summary>
Public Class GenereerTests

    ''' <summary>Reads the width and the height from the header of an .ace of the AceIt stand-in.</summary>
    Public Shared Function AceMaat(ByVal pad As String) As Size
        Dim bytes As Byte() = File.ReadAllBytes(pad)
        Assert.Equal("SIMISA@@@@@@@@@@", Text.Encoding.ASCII.GetString(bytes, 0, 16))
        ' Width sits in bytes 16 to 19 and height in bytes 20 to 23, read in the machine's byte
        ' order, which matches BinaryWriter's little-endian output on little-endian machines.
        Return New Size(BitConverter.ToInt32(bytes, 16), BitConverter.ToInt32(bytes, 20))
    End Function

    <Fact>
    Public Sub Genereer_GtwBord_ZetAceInDeTrainsetVanDeVariant()
        Dim ace As String = Path.Combine(MstsMap, "trains", "trainset", "GTW_Veolia", "bestemming.ace")
        File.Delete(ace)
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' RadioButton3 leaves RadioButton1 and RadioButton2 unchecked, so Form2 writes
                   ' below GTW_Veolia.
                   Ui.Klik(f.RadioButton3)
                   f.TextBox1.Text = "Dordrecht"
                   f.TextBox2.Text = "Gorinchem - Dordrecht"
                   Ui.Klik(f.Button1)
                   ' A garbage collection before the capture must leave the sign's fonts usable.
                   GC.Collect()
                   GC.WaitForPendingFinalizers()
                   Assert.False(f.Enabled)
                   Dim bord As Size = Global.Bestemming_GTW.My.MyProject.Forms.Form2.ClientSize
                   Assert.True(Ui.Wacht(Function() f.Label6.Text = Taal.aangemaakt))
                   Assert.True(f.Enabled)
                   Assert.Equal(bord, AceMaat(ace))
               End Sub)
        Assert.False(File.Exists(Path.Combine(Path.GetTempPath(), "bestemming.bmp")))
        ' The capture holds the sign's dark face: the window's pixels, not an empty bitmap.
        Dim pixels As Byte() = File.ReadAllBytes(ace)
        ' Pixel i starts at byte 24 + 4i in blue, green, red order; the check passes if any pixel
        ' has all three equal to 24.
        Assert.True(Enumerable.Range(0, (pixels.Length - 24) \ 4).Any(Function(i) pixels(24 + 4 * i) = 24 AndAlso pixels(25 + 4 * i) = 24 AndAlso pixels(26 + 4 * i) = 24))
        File.Delete(ace)
    End Sub

    <Fact>
    Public Sub Genereer_ZonderAceItOfZijnAce_MeldtGeenSuccesEnLaatHetVensterBruikbaar()
        ' A converter that ends without writing the .ace.
        Dim omvormer As String = Path.Combine(Map, "omvormer")
        Directory.CreateDirectory(omvormer)
        File.WriteAllText(Path.Combine(omvormer, "aceit.exe"), "#!/bin/sh" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(omvormer, "aceit.exe") & """").WaitForExit()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' Map holds no aceit.exe, so exactly one Taal.aceitniet message is expected and
                   ' the window stays enabled.
                   f.TextBox3.Text = Map
                   Ui.Klik(f.Button1)
                   Ui.Wacht(Function() Ui.Meldingen.Count > 0, 3000)
                   Assert.Equal({Taal.aceitniet}, Ui.Meldingen)
                   Assert.True(f.Enabled)
                   f.TextBox3.Text = omvormer
                   Ui.Klik(f.Button1)
                   Assert.True(Ui.Wacht(Function() f.Enabled))
                   Assert.NotEqual(Taal.aangemaakt, f.Label6.Text)
               End Sub)
    End Sub

End Class
