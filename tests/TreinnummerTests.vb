''' <summary>
''' Checks the train-number box TextBox5: a known number fills the route labels, an unknown or empty
''' one shows fixed texts from Taal, and CheckBox1 switches to upper case. Typing alone updates the
''' labels, with no button; Button22 copies the label values onto the board's text boxes.
''' </summary>
Public Class TreinnummerTests

    <Fact>
    Public Sub BekendNummer_VultDeLabelsEnKiesZetZeOpHetBord()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.CheckBox1.Checked = False
                   f.TextBox5.Text = "30816"
                   ' Dordrecht and Gorinchem go on to TextBox14 and TextBox13, the boxes
                   ' OntwerpTests uses for $van and $via.
                   Assert.Equal({"Dordrecht - Geldermalsen", "Geldermalsen", "Geldermalsen", "Dordrecht", "Gorinchem"}, {f.Label19.Text, f.Label21.Text, f.Label23.Text, f.Label62.Text, f.Label64.Text})
                   Assert.Contains("Geldermalsen", f.ListBox2.Items.Cast(Of String)())
                   Ui.Klik(f.Button22)
                   Assert.Equal({"Geldermalsen", "Geldermalsen", "Dordrecht", "Gorinchem"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox14.Text, f.TextBox13.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub OnbekendOfLeegNummer_GeeftDeVasteTeksten()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' Going from a known number through an unknown one to empty checks that
                   ' clearing the box also resets labels filled by the earlier numbers.
                   For Each nummer As String In {"30816", "99999", ""}
                       f.TextBox5.Text = nummer
                   Next
                   Assert.Equal({Taal.bestemmingen(0), Taal.bestemmingen(1), Taal.bestemmingen(1), "", ""}, {f.Label19.Text, f.Label21.Text, f.Label23.Text, f.Label62.Text, f.Label64.Text})
                   f.TextBox5.Text = "99999"
                   ' The literal Dutch texts rely on Start's default language NL.
                   Assert.Equal({"Onbekend treinnummer", "Geen dienst"}, {f.Label19.Text, f.Label21.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Hoofdletters_ToontVoorEnZijkantInHoofdlettersEnTerug()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.CheckBox1.Checked = False
                   f.TextBox5.Text = "37925"
                   ' Checking CheckBox1 after the number was typed must redo the labels at once,
                   ' and clearing it must restore the mixed-case names.
                   f.CheckBox1.Checked = True
                   Assert.Equal({"HARLINGEN HAVEN", "HARLINGEN"}, {f.Label21.Text, f.Label23.Text})
                   f.CheckBox1.Checked = False
                   Assert.Equal({"Harlingen Haven", "Harlingen"}, {f.Label21.Text, f.Label23.Text})
               End Sub)
    End Sub
End Class
