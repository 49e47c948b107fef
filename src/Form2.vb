''' <summary>
''' The GTW sign as Form1.Genereer fills it: Label1 the front, Label2 the side. Timer1 captures the
''' window, has AceIt make the .ace and moves it to the trainset path of the chosen variant.
''' </summary>
Public Class Form2

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' One fixed path per variant, below the MSTS folder: RadioButton1 Arriva Merwedelingelijn,
        ' RadioButton2 Arriva, RadioButton3 Veolia.
        Dim bestandsnaam As String = "\trains\trainset\GTW_Veolia\bestemming.ace"
        If Form1.RadioButton1.Checked Then bestandsnaam = "\trains\trainset\GTW_Arriva_MLL\bestemming.ace"
        If Form1.RadioButton2.Checked Then bestandsnaam = "\trains\trainset\GTW_Arriva\bestemming.ace"
        Dim gemaakt As Boolean = Form6.MaakAce(Me, bestandsnaam)
        Form1.Enabled = True
        Form1.BringToFront()
        If gemaakt Then Form1.Label6.Text = Taal.aangemaakt
        Me.Close()
    End Sub
End Class
