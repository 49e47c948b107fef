''' <summary>
''' Tests the favourites, kept one per line in bestemmingen.txt. Each test builds Form1 through
''' Start inside Ui.Run, clicks buttons with Ui.Klik, and compares Favorieten(), the file's lines,
''' with an expected list. The expected lists show that a plain Start() begins with
''' Groningen‡Groningen and Sneek‡Sneek‡Leeuwarden‡‡37912.
''' </summary>
Public Class FavorietenTests

    <Fact>
    Public Sub OpslaanAlsNieuwEnOpslaan_SchrijvenDeRegelsVanBestemmingenTxt()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.TextBox11.Text = "Delfzijl"
                   f.TextBox12.Text = "Delfzijl"
                   Ui.Klik(f.Button23)
                   f.TextBox11.Text = "Venlo"
                   f.TextBox12.Text = "Venlo"
                   ' TextBox18 lands in the fifth field, so the empty third and fourth fields stay
                   ' in the line (Venlo‡Venlo‡‡‡32044); the Delfzijl line, with nothing after its
                   ' second field, ends there.
                   f.TextBox18.Text = "32044"
                   Ui.Klik(f.Button23)
                   Assert.Equal({"Groningen‡Groningen", "Sneek‡Sneek‡Leeuwarden‡‡37912", "Delfzijl‡Delfzijl", "Venlo‡Venlo‡‡‡32044"}, Favorieten())
                   Assert.Equal(3, f.CheckedListBox1.SelectedIndex)
                   f.CheckedListBox1.SelectedIndex = 0
                   ' Button28 stays disabled until the selected favourite's text changes, then
                   ' rewrites that line in place and keeps the selection.
                   Assert.False(f.Button28.Enabled)
                   f.TextBox12.Text = "Groningen Noord"
                   Assert.True(f.Button28.Enabled)
                   Ui.Klik(f.Button28)
                   Assert.Equal({"Groningen‡Groningen Noord", "Sneek‡Sneek‡Leeuwarden‡‡37912", "Delfzijl‡Delfzijl", "Venlo‡Venlo‡‡‡32044"}, Favorieten())
                   Assert.Equal(0, f.CheckedListBox1.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub Bijwerken_VerwijdertDeNietAangevinkteRegels()
        Ui.Run(Sub()
                   Dim f As Form1 = Start(favorieten:={"Baflo‡Baflo", "Sneek‡Sneek", "Venray‡Venray"})
                   f.CheckedListBox1.SetItemChecked(1, False)
                   Ui.Klik(f.Button24)
                   Assert.Equal({"Baflo‡Baflo", "Venray‡Venray"}, Favorieten())
                   Assert.Equal({"Baflo", "Venray"}, f.CheckedListBox1.Items.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub KiesEnFavorietVanHetBord_GaanTussenLijstEnBordHeenEnWeer()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   f.CheckedListBox1.SelectedIndex = 1
                   Ui.Klik(f.Button25)
                   ' Button25 loads the selected line into the board's text boxes; Button27 then
                   ' appends a new line, so the count grows to three and Sneek stays.
                   Assert.Equal({"Sneek", "Sneek", "Leeuwarden", "", "37912"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox14.Text, f.TextBox13.Text, f.TextBox15.Text})
                   f.TextBox2.Text = "Sneek Noord"
                   Ui.Klik(f.Button27)
                   Assert.Equal("Sneek‡Sneek Noord‡Leeuwarden‡‡37912", Favorieten().Last())
                   Assert.Equal(3, f.CheckedListBox1.Items.Count)
               End Sub)
    End Sub
End Class
