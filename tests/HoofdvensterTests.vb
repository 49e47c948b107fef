''' <summary>
''' Drives the main window (Form1) through Ui.Run and checks its destination lists, the status-line
''' timer, the variant radio buttons, the debug window and the language-dependent help buttons. Each
''' test calls Start first, which discards the forms of an earlier test and resets the registry and
''' bestemmingen.txt, so the tests do not depend on their order. Ui collects the message boxes the
''' program shows in Meldingen, and the asserts compare them in the order they appeared.
''' </summary>
Public Class HoofdvensterTests

    <Fact>
    Public Sub Overzicht_KiesZetDeBestemmingOpHetBord()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' With CheckBox1 checked, the chosen name is expected in upper case on both
                   ' TextBox1 and TextBox2; with it cleared, the name from ListBox3 is expected
                   ' exactly as listed.
                   f.CheckBox1.Checked = True
                   f.ListBox2.SelectedItem = "Roodeschool"
                   Ui.Klik(f.Button5)
                   Assert.Equal({"ROODESCHOOL", "ROODESCHOOL"}, {f.TextBox1.Text, f.TextBox2.Text})
                   f.CheckBox1.Checked = False
                   ' Index 0 picks whatever the first entry of ListBox3 is, so the assert compares
                   ' against SelectedItem rather than a fixed name.
                   f.ListBox3.SelectedIndex = 0
                   Ui.Klik(f.Button6)
                   Assert.Equal({f.ListBox3.SelectedItem, f.ListBox3.SelectedItem}, {f.TextBox1.Text, f.TextBox2.Text})
                   Assert.Equal(Taal.besting, f.Label6.Text)
                   ' Run cleared Meldingen, so this single expected text also shows that the
                   ' earlier clicks raised no message box.
                   Ui.Klik(f.Button7)
                   Assert.Equal({Taal.kiesbest}, Ui.Meldingen)
               End Sub)
    End Sub

    <Fact>
    Public Sub Statusregel_WordtNaEenIntervalVanTimer1Leeg()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   Dim gezet As Date = Date.Now
                   f.Label6.Text = Taal.besting
                   ' Wacht pumps messages so Timer1 can tick, and Interval plus 2000 ms leaves
                   ' slack for a late tick.
                   Assert.True(Ui.Wacht(Function() f.Label6.Text = "", f.Timer1.Interval + 2000))
                   ' This rejects a label cleared too early: with an Interval of 3000, the text
                   ' must have stayed at least 2900 ms, allowing 100 ms for clock granularity.
                   Assert.True((Date.Now - gezet).TotalMilliseconds >= f.Timer1.Interval - 100)
               End Sub)
    End Sub

    <Fact>
    Public Sub Variant_VerbergtDeRegelsVanEenOntwerpEnZetHoofdletters()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' All five controls are forced visible first, so the later assert proves that
                   ' RadioButton3 hides them rather than finding them already hidden.
                   For Each regel As Control In {f.Label56, f.TextBox13, f.Button36, f.PictureBox2, f.LinkLabel8}
                       regel.Visible = True
                   Next
                   Ui.Klik(f.RadioButton3)
                   Assert.False(f.CheckBox1.Checked)
                   Assert.False(f.Label56.Visible OrElse f.TextBox13.Visible OrElse f.Button36.Visible OrElse f.PictureBox2.Visible OrElse f.LinkLabel8.Visible)
                   Ui.Klik(f.RadioButton1)
                   Assert.True(f.CheckBox1.Checked)
                   ' CheckBox1 is cleared in between, so RadioButton2 is shown to set it itself
                   ' rather than inherit it from RadioButton1.
                   f.CheckBox1.Checked = False
                   Ui.Klik(f.RadioButton2)
                   Assert.True(f.CheckBox1.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub DebugVenster_HoudtHetHoofdvensterBruikbaarTijdensGenereren()
        ' The path is built before Run so the generated file can be deleted after the forms'
        ' thread returns, keeping it out of later tests.
        Dim ace As String = Path.Combine(MstsMap, "trains", "trainset", "GTW_Arriva", "bestemming.ace")
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' Typing this text into TextBox1 is expected to show Form7, which is read
                   ' through its default instance.
                   f.TextBox1.Text = "enter debug"
                   Dim debug As Form7 = Global.Bestemming_GTW.My.MyProject.Forms.Form7
                   Assert.True(debug.Visible)
                   debug.CheckBox3.Checked = True
                   Ui.Klik(f.Button1)
                   ' The window stays enabled right after the click while CheckBox3 of the debug
                   ' window is on; Wacht then lets generation finish within its default 15
                   ' seconds.
                   Assert.True(f.Enabled)
                   Assert.True(Ui.Wacht(Function() f.Label6.Text = Taal.aangemaakt))
               End Sub)
        File.Delete(ace)
    End Sub

    <Fact>
    Public Sub OverEnDirect3D_KiezenHetBestandVanDeTaal()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' The first two clicks run in Dutch and the next three in English, after
                   ' RadioButton8; the expected list keeps that order, with literal Dutch texts
                   ' and English ones built from Taal.
                   Ui.Klik(f.Button30)
                   Ui.Klik(f.Button31)
                   Ui.Klik(f.RadioButton8)
                   Ui.Klik(f.Button30)
                   Ui.Klik(f.Button31)
                   Ui.Klik(f.Button32)
                   Assert.Equal({"Handleiding.pdf niet gevonden!", "Leesmij.txt niet gevonden!", "Manual.pdf " & Taal.nietgevonden, "Readme.txt " & Taal.nietgevonden, Taal.direct3d(4)}, Ui.Meldingen)
               End Sub)
    End Sub
End Class
