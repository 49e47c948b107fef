''' <summary>
''' The language choice on the first start, when the registry holds no language yet. Each button does
''' what the matching language button on Form1 does and closes the dialog with OK.
''' </summary>
Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Taal", "NL")
        Taal.NL()
        Form1.RadioButton7.Checked = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Taal", "EN")
        Taal.EN()
        Form1.RadioButton8.Checked = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Taal", "DE")
        Taal.DE()
        Form1.RadioButton9.Checked = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
